Option Explicit On 

''' <summary>
''' The invoice details: recipient, invoice and delivery date, number, 20 lines of item, quantity,
''' price and VAT rate, and a remark. They are filled from the program's invoice data and stored
''' back into it with Ok, so they are saved with the document.
''' </summary>
Public Class FrmRechnung

    Private Sub FrmRechnung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBoxFirma.Text = prg.ReFirma
        TextBoxName.Text = prg.ReName
        TextBoxPostfach.Text = prg.RePostfach
        TextBoxStraße.Text = prg.ReStraße
        TextBoxOrt.Text = prg.ReOrt
        TextBoxReNr.Text = prg.ReRechnungsnummer
        TextBoxBemerkung.Text = prg.ReBemerkung
        ' The invoice date is the one of the side panel, which the document file saves.
        DateTimePickerDatum.Value = formmain.DateTimePickerReDatum.Value
        DateTimePickerLieferdatum.Value = prg.ReLieferdatum
        For i As Integer = 1 To 20
            Panel1.Controls("TextBoxA" & i).Text = prg.ReZeile(i, 0)
            zahlSetzen(zahlFeld("M", i), prg.ReZahl(i, 1))
            zahlSetzen(zahlFeld("P", i), prg.ReZahl(i, 2))
            zahlSetzen(zahlFeld("S", i), prg.ReZahl(i, 3))
            AddHandler zahlFeld("M", i).ValueChanged, AddressOf summenZeigen
            AddHandler zahlFeld("P", i).ValueChanged, AddressOf summenZeigen
            AddHandler zahlFeld("S", i).ValueChanged, AddressOf summenZeigen
        Next
        summenZeigen(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The quantity ("M"), price ("P") or VAT rate ("S") box of line nr.
    ''' </summary>
    Private Function zahlFeld(ByVal art As String, ByVal nr As Integer) As NumericUpDown
        Return CType(Panel1.Controls("NumericUpDown" & art & nr), NumericUpDown)
    End Function

    ''' <summary>
    ''' Puts a stored number into its box; a value outside the box's range becomes its nearest
    ''' limit, since NumericUpDown throws otherwise.
    ''' </summary>
    Private Sub zahlSetzen(ByVal feld As NumericUpDown, ByVal wert As Decimal)
        feld.Value = Math.Min(feld.Maximum, Math.Max(feld.Minimum, wert))
    End Sub

    ''' <summary>
    ''' Net, VAT and gross total of the 20 lines as the form holds them (prg.ReSummen).
    ''' </summary>
    Public Function summen() As Decimal()
        Return prg.ReSummen(Function(nr, spalte) zahlFeld(Mid("MPS", spalte, 1), nr).Value)
    End Function

    Private Sub summenZeigen(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim summe() As Decimal = summen()
        LabelSumme.Text = "Netto " & Format(summe(0), "0.00") & " " & prg.ReWährung & vbNewLine & _
                          "MwSt " & Format(summe(1), "0.00") & " " & prg.ReWährung & vbNewLine & _
                          "Brutto " & Format(summe(2), "0.00") & " " & prg.ReWährung
    End Sub

    ''' <summary>
    ''' Stores the form into the program's invoice data and shows it in the side panel. Closing the
    ''' window otherwise keeps the data as it was.
    ''' </summary>
    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        prg.ReFirma = TextBoxFirma.Text
        prg.ReName = TextBoxName.Text
        prg.RePostfach = TextBoxPostfach.Text
        prg.ReStraße = TextBoxStraße.Text
        prg.ReOrt = TextBoxOrt.Text
        prg.ReRechnungsnummer = TextBoxReNr.Text
        prg.ReBemerkung = TextBoxBemerkung.Text
        prg.ReLieferdatum = DateTimePickerLieferdatum.Value
        For i As Integer = 1 To 20
            prg.ReZeile(i, 0) = Panel1.Controls("TextBoxA" & i).Text
            prg.ReZeile(i, 1) = zahlFeld("M", i).Value.ToString
            ' A line without a price leaves the side panel's price box empty, and its rate follows
            ' the side panel's VAT rate.
            prg.ReZeile(i, 2) = If(zahlFeld("P", i).Value = 0, "", zahlFeld("P", i).Value.ToString)
            prg.ReZeile(i, 3) = If(zahlFeld("P", i).Value = 0, "", zahlFeld("S", i).Value.ToString)
        Next
        formmain.DateTimePickerReDatum.Value = DateTimePickerDatum.Value
        formmain.rechnungZeigen()
        ' Needed when shown with Show; ButtonOk's DialogResult alone closes only a ShowDialog
        ' call.
        Me.Close()
    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click

    End Sub

    Private Sub NumericUpDownP3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownP3.ValueChanged

    End Sub
End Class
