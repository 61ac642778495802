''' <summary>
''' All records of the address table as a list to edit, one row a record, one column a field.
''' The grid works on prg.dataset.Tables(0) itself, so every change is in the table at once.
''' </summary>
Public Class FrmDatenbank

    Private Sub FrmDatenbank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridViewDaten.DataSource = prg.dataset.Tables(0)
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The cell being edited is written to its record before the list closes.
    ''' </summary>
    Private Sub FrmDatenbank_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        DataGridViewDaten.EndEdit()
        BindingContext(prg.dataset.Tables(0)).EndCurrentEdit()
    End Sub
End Class
