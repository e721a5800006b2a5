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
        SoundBank = bank
        ' Label18 selects tempo 4, the 100 ms interval, keeping the four runs short.
        ClickLabel("Label18")
        ' Playing the same direction twice checks that a finished run starts again from its first
        ' pair rather than staying at its end.
        Assert.Equal(Forward, Play("Button2"))
        Assert.Equal(Forward, Play("Button2"))
        Assert.Equal(Backward, Play("Button3"))
        Assert.Equal(Backward, Play("Button3"))
    End Sub

    <Fact>
    Public Sub CancelWritesNoFileAndChangesNoNumber()
        Dim kept = Path.Combine(Folder, "kept.muz")
        Dim cancelled = Path.Combine(Folder, "cancelled.muz")
        Click("Button1")
        Answer("Button4", kept, "Save")
        Dim saved = File.ReadAllText(kept)
        ' The tempo changes before the cancelled save, so a save that happened anyway would differ
        ' from the kept file.
        ClickLabel("Label16")
        Answer("Button4", cancelled, "Cancel")
        Assert.False(File.Exists(cancelled))
        Assert.Equal(saved, File.ReadAllText(kept))

        Answer("Button5", kept, "Open")
        ' Generating after reopening makes the shown numbers differ from the cancelled file's 7 to
        ' 1.
        Click("Button1")
        Dim shown = Numbers() & Letters()
        File.WriteAllLines(cancelled, {"7", "6", "5", "4", "3", "2", "1", "1", "1"})
        Answer("Button5", cancelled, "Cancel")
        Assert.Equal(shown, Numbers() & Letters())
    End Sub

    <Fact>
    Public Sub OtherTextIsLitButPlaysNothingAndKeepsItsLetter()
        Click("Button1")
        Dim letter = Find("Label9").Text
        ' The second melody line is not a number, so Label9 must keep the letter it showed before
        ' the open.
        Open("1", "x", "3", "4", "5", "6", "7", "3", "0")
        Assert.Equal(letter, Find("Label9").Text)
        Dim played = Notes(Sub() Assert.Equal(Forward, Play("Button2")))
        ' Seven pairs light, but the pair holding x plays nothing, leaving six notes.
        Assert.Equal(6, played.Count)
    End Sub

    <Fact>
    Public Sub OpenedTempoOutsideOneToFourIsRefused()
        ' Mono's TrackBar raises ArgumentException itself where .NET raises its subclass
        ' ArgumentOutOfRangeException.
        Assert.ThrowsAny(Of ArgumentException)(Sub() Open("1", "2", "3", "4", "5", "6", "7", "5", "0"))
    End Sub
End Class
