''' <summary>
''' Lets the user choose which columns of the first table in prg.dataset appear as input fields on
''' formmain. Load fills the checklist with the column names and the current prg.dataColumnVisible
''' flags. It does so while prg.optionenSetzen is True, so ItemCheck ignores those checks made by
''' code. Each check the user makes is applied at once: it is recorded through
''' seite(ClassSeite.index).addData, stored in prg.dataColumnVisible, the matching text box and
''' label on formmain are shown or hidden, PanelDatenfelder is resized and anzeige.paint redraws.
''' </summary>
Public Class FrmDatenauswahl

    ''' <summary>
    ''' Closing only hides the dialog, because every change was already applied when its item was
    ''' checked.
    ''' </summary>
    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Me.Close()
    End Sub

    Private Sub FrmDatenauswahl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SetItemChecked below raises ItemCheck, and this flag keeps those events from calling
        ' addData or changing formmain while the list is filled.
        prg.optionenSetzen = True
        With CheckedListBoxData.Items
            .Clear()
            ' Clear has just emptied the list, so this branch always runs.
            If .Count = 0 Then
                For i As Integer = 0 To prg.dataset.Tables(0).Columns.Count - 1 Step 1
                    .add(prg.dataset.Tables(0).Columns.item(i).ColumnName)
                    ' List position i is column i, and ItemCheck relies on this when it uses
                    ' e.Index as a column index.
                    CheckedListBoxData.SetItemChecked(i, prg.dataColumnVisible(i))
                Next i
            End If
        End With
        ' Only after this reset are user clicks processed.
        prg.optionenSetzen = False
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the item's state changes, so the new state must be read from
    ''' e.NewValue rather than from the list.
    ''' </summary>
    Private Sub CheckedListBoxData_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) _
              Handles CheckedListBoxData.ItemCheck
        If prg.optionenSetzen = False Then
            Dim show As Boolean
            Dim i As Integer
            ' Only Checked means visible. Unchecked and Indeterminate both hide the field.
            If e.NewValue = CheckState.Checked Then show = True Else show = False
            ' addData receives the raw CheckState, not the Boolean show.
            If prg.optionenSetzen = False Then seite(ClassSeite.index).addData(e.Index, e.NewValue)
            prg.dataColumnVisible(e.Index) = show
            ' Each case pairs one column index with its text box and caption. An index with no
            ' case changes only the visibility flag.
            Select Case e.Index
                Case 0
                    formmain.TextBoxData0.Visible = show
                    formmain.Label37.Visible = show
                Case 1
                    formmain.TextBoxData1.Visible = show
                    formmain.LabelData1.Visible = show
                Case 2
                    formmain.TextBoxData2.Visible = show
                    formmain.LabelData2.Visible = show
                Case 3
                    formmain.TextBoxData3.Visible = show
                    formmain.LabelData3.Visible = show
                Case 4
                    formmain.TextBoxData4.Visible = show
                    formmain.LabelData4.Visible = show
                Case 5
                    formmain.TextBoxData5.Visible = show
                    formmain.LabelData5.Visible = show
                Case 6
                    formmain.TextBoxData6.Visible = show
                    formmain.LabelData6.Visible = show
                Case 7
                    formmain.TextBoxData7.Visible = show
                    formmain.LabelData7.Visible = show
                Case 8
                    formmain.TextBoxData8.Visible = show
                    formmain.LabelData8.Visible = show
                Case 9
                    formmain.TextBoxData9.Visible = show
                    formmain.LabelData9.Visible = show
                Case 10
                    formmain.TextBoxData10.Visible = show
                    formmain.LabelData10.Visible = show
                Case 11
                    formmain.TextBoxData11.Visible = show
                    formmain.LabelData11.Visible = show
                Case 12
                    formmain.TextBoxData12.Visible = show
                    formmain.LabelData12.Visible = show
                Case 13
                    formmain.TextBoxData13.Visible = show
                    formmain.LabelData13.Visible = show
                Case 14
                    formmain.TextBoxData14.Visible = show
                    formmain.LabelData14.Visible = show
                Case 15
                    formmain.TextBoxData15.Visible = show
                    formmain.LabelData15.Visible = show
                Case 16
                    formmain.TextBoxData16.Visible = show
                    formmain.LabelData16.Visible = show
                Case 17
                    formmain.TextBoxData17.Visible = show
                    formmain.LabelData17.Visible = show
                Case 18
                    formmain.TextBoxData18.Visible = show
                    formmain.LabelData18.Visible = show
                Case 19
                    formmain.TextBoxData19.Visible = show
                    formmain.LabelData19.Visible = show
                Case 20
                    formmain.TextBoxData20.Visible = show
                    formmain.LabelData20.Visible = show
                Case 21
                    formmain.TextBoxData21.Visible = show
                    formmain.LabelData21.Visible = show
                Case 22
                    formmain.TextBoxData22.Visible = show
                    formmain.LabelData22.Visible = show
                Case 23
                    formmain.TextBoxData23.Visible = show
                    formmain.LabelData23.Visible = show
                Case 24
                    formmain.TextBoxData24.Visible = show
                    formmain.LabelData24.Visible = show
                Case 25
                    formmain.TextBoxData25.Visible = show
                    formmain.LabelData25.Visible = show
                Case 26
                    formmain.TextBoxData26.Visible = show
                    formmain.LabelData26.Visible = show
                Case 27
                    formmain.TextBoxData27.Visible = show
                    formmain.LabelData27.Visible = show
                Case 28
                    formmain.TextBoxData28.Visible = show
                    formmain.LabelData28.Visible = show
                Case 29
                    formmain.TextBoxData29.Visible = show
                    formmain.LabelData29.Visible = show
                Case 30
                    ' Column 30 is captioned by LinkLabelBilddatei rather than a LabelData
                    ' control.
                    formmain.TextBoxData30.Visible = show
                    formmain.LinkLabelBilddatei.Visible = show
                Case 31
                    formmain.TextBoxData31.Visible = show
                    formmain.LabelData31.Visible = show
                Case 32
                    formmain.TextBoxData32.Visible = show
                    formmain.LabelData32.Visible = show
            End Select
            ' Each visible column adds 43 pixels on top of a fixed 355 (190 + 165). Columns 31 and
            ' 32 add a further 43 each, so they count twice. Example: five visible columns, one of
            ' them 31, gives 5 × 43 + 355 + 43 = 613.
            Dim k As Integer = 0
            ' The flag for the toggled column was set above, so this loop already counts that
            ' column in its new state.
            For i = 0 To prg.dataset.Tables(0).Columns.Count - 1 Step 1
                If prg.dataColumnVisible(i) = True Then
                    k = k + 43
                End If
            Next i
            formmain.PanelDatenfelder.Height = k + 190 + 165
            ' Indices 31 and 32 are read directly, so prg.dataColumnVisible must hold at least 33
            ' entries even if the table has fewer columns.
            If prg.dataColumnVisible(31) = True Then
                formmain.PanelDatenfelder.Height = formmain.PanelDatenfelder.Height + 43
            End If
            If prg.dataColumnVisible(32) = True Then
                formmain.PanelDatenfelder.Height = formmain.PanelDatenfelder.Height + 43
            End If
            ' Redraws after the panel height and field visibility have been updated.
            anzeige.paint()
        End If
    End Sub

    Private Sub CheckedListBoxData_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
          Handles CheckedListBoxData.SelectedIndexChanged
    End Sub
End Class
