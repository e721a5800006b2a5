Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>The rules and error paths that Musica's jobs rest on.</summary>
Public Class RuleTests
    Inherits FormTest

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub FinishedRunPlaysAgainFromItsStart(bank As Integer)
        Click("Button1")
        CType(Find("ComboBox1"), ComboBox).SelectedIndex = bank
        ClickLabel("Label18")
        Assert.Equal(Forward, Play("Button2"))
        Assert.Equal(Forward, Play("Button2"))
        Assert.Equal(Backward, Play("Button3"))
        Assert.Equal(Backward, Play("Button3"))
    End Sub

    <Fact>
    Public Sub CancelWritesNoFileAndChangesNoNumber()
        Dim file = Path.Combine(Folder, "cancelled.muz")
        Answer("Button4", file, "Cancel")
        Assert.False(IO.File.Exists(file))

        IO.File.WriteAllLines(file, {"7", "6", "5", "4", "3", "2", "1", "1", "1"})
        Answer("Button5", file, "Cancel")
        Assert.Equal("1 2 3 4 5 6 7", Numbers())
        Assert.Equal("A B C D E F G", Letters())
        AssertTempo(3)
    End Sub

    <Fact>
    Public Sub OtherTextIsLitButPlaysNothingAndKeepsItsLetter()
        Click("Button1")
        Dim letter = Find("Label9").Text
        Open("1", "x", "3", "4", "5", "6", "7", "3", "0")
        Assert.Equal(letter, Find("Label9").Text)
        Dim played = Notes(Sub() Assert.Equal(Forward, Play("Button2")))
        Assert.Equal(6, played.Count)
    End Sub

    <Fact>
    Public Sub OpenedTempoOutsideOneToFourIsRefused()
        ' Mono's TrackBar raises ArgumentException itself where .NET raises its subclass
        ' ArgumentOutOfRangeException.
        Assert.ThrowsAny(Of ArgumentException)(Sub() Open("1", "2", "3", "4", "5", "6", "7", "5", "0"))
    End Sub
End Class
