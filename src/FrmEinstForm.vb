Imports System.Drawing.Drawing2D

''' <summary>
''' Settings panel of the "Form" tab: the shape of the selected shape frames. It draws the shapes
''' prg.path(1..countPath) four in a row in 40-px cells (the host PanelTabPage3 scrolls by the same
''' measure, FrmMain.LadenUndSchließen.vb); a click picks the shape.
''' </summary>
Public Class FrmEinstForm

    Private Const zelle As Integer = 40
    ''' <summary>formtyp of the current frame, marked in the grid.</summary>
    Private formtyp As Integer

    Private Sub FrmEinstForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' As in FrmEinstKalender, the panel takes its background from the shared design settings.
        Me.BackColor = ModInit.design.OptionenColor1
    End Sub

    ''' <summary>Marks the shape of the current frame.</summary>
    Public Sub anzeigen(ByVal inhalt As ClassForm)
        formtyp = inhalt.formtyp
        Invalidate()
    End Sub

    Private Sub FrmEinstForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        For n As Integer = 1 To prg.countPath
            Dim r As New Rectangle(((n - 1) Mod 4) * zelle, ((n - 1) \ 4) * zelle, zelle, zelle)
            If n = formtyp Then e.Graphics.FillRectangle(Brushes.LightSteelBlue, r)
            Dim pfad As GraphicsPath = CType(prg.path(n).Clone, GraphicsPath)
            Dim matrix As New Matrix
            matrix.Translate(r.X + 4, r.Y + 4)
            matrix.Scale((zelle - 8) / 100.0!, (zelle - 8) / 100.0!)
            pfad.Transform(matrix)
            e.Graphics.DrawPath(Pens.Black, pfad)
        Next
    End Sub

    Private Sub FrmEinstForm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        Dim n As Integer = (e.Y \ zelle) * 4 + e.X \ zelle + 1
        If e.X >= 4 * zelle Or n > prg.countPath Then Exit Sub
        formmain.inhaltÄndern(False, True, Sub(o) CType(o, ClassForm).formtyp = n)
        formtyp = n
        Invalidate()
    End Sub
End Class
