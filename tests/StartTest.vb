''' <summary>
''' Checks that the started program shows its main window as shareware, with the title naming it,
''' the full-version flag off and the info panel visible.
''' </summary>
<Collection("SF-Kalender")>
Public Class StartTest
    Private ReadOnly p As ProgrammFixture

    Public Sub New(ByVal fixture As ProgrammFixture)
        ' xUnit passes in one fixture that is shared by every test class in this collection.
        p = fixture
    End Sub

    <Fact>
    Public Sub HauptfensterZeigtStartseiteDerSharewareversion()
        Assert.True(p.Auf(Function() formmain.Visible))
        Assert.Contains("Sharewareversion", p.Auf(Function() formmain.Text))
        Assert.False(sf.vollversion)
        ' Without a document the left side shows the start panel (ClassTabPage.optionenLinks).
        Assert.True(p.Auf(Function() formmain.PanelTabPageProgramminfo.Visible))
    End Sub
End Class
