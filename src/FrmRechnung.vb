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
            ' An empty quantity is 1 and an empty rate the side panel's VAT.
            zahlSetzen(zahlFeld("M", i), prg.ReZeile(i, 1), 1)
            zahlSetzen(zahlFeld("P", i), prg.ReZeile(i, 2), 0)
            zahlSetzen(zahlFeld("S", i), prg.ReZeile(i, 3), prg.MwSt)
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
    ''' Puts a stored number into its box. Text that is no number counts as empty (leer); a value
    ''' outside the box's range becomes its nearest limit, since NumericUpDown throws otherwise.
    ''' </summary>
    Private Sub zahlSetzen(ByVal feld As NumericUpDown, ByVal text As String, ByVal leer As Decimal)
        Dim wert As Decimal = leer
        If IsNumeric(text) Then wert = CDec(text)
        feld.Value = Math.Min(feld.Maximum, Math.Max(feld.Minimum, wert))
    End Sub

    ''' <summary>
    ''' Net, VAT and gross total of the 20 lines in cents: quantity × price at the line's VAT rate.
    ''' The prices are net with prg.nettopreise (side panel "Nettopreise") and include VAT otherwise.
    ''' </summary>
    Public Function summen() As Decimal()
        Dim netto, steuer As Decimal
        For i As Integer = 1 To 20
            Dim betrag As Decimal = zahlFeld("M", i).Value * zahlFeld("P", i).Value
            Dim satz As Decimal = zahlFeld("S", i).Value / 100
            If Not prg.nettopreise Then betrag = betrag / (1 + satz)
            netto += betrag
            steuer += betrag * satz
        Next
        netto = Math.Round(netto, 2, MidpointRounding.AwayFromZero)
        steuer = Math.Round(steuer, 2, MidpointRounding.AwayFromZero)
        Return New Decimal() {netto, steuer, netto + steuer}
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
            ' A line without a price leaves the side panel's price box empty.
            prg.ReZeile(i, 2) = If(zahlFeld("P", i).Value = 0, "", zahlFeld("P", i).Value.ToString)
            prg.ReZeile(i, 3) = zahlFeld("S", i).Value.ToString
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
