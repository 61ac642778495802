''' <summary>
''' Feedback dialog, opened from the menu and on every close while DialogMeinung is False.
''' </summary>
Public Class FrmMeinung

    ''' <summary>
    ''' Nothing else sets DialogMeinung, and the only other save is in FrmMain_FormClosing, which
    ''' may already have run when this dialog closes, so the choice is saved here.
    ''' </summary>
    Private Sub FrmMeinung_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If CheckBoxNichtAnzeigen.Checked = True Then
            My.Settings.DialogMeinung = True
            My.Settings.Save()
        End If
    End Sub
End Class
