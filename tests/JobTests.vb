Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>One test for each of Musica's jobs, through the window as a user works it.</summary>
Public Class JobTests
    Inherits FormTest

    ''' <summary>
    ''' The window starts with sound bank 0 and tempo 3, so AssertTempo(3) expects the slider at 3,
    ''' both timers at 300 ms and Label17 (14 + 3) alone yellow.
    ''' </summary>
    <Fact>
    Public Sub StartsWithFirstSoundBankAtTempoThree()
        Assert.Equal(0, SoundBank)
        AssertTempo(3)
    End Sub

    <Fact>
    Public Sub GenerateShowsNumbersOneToSevenWithTheirLetters()
        ' Each of the seven label positions gets a set of the numbers drawn there; after 100
        ' rounds every set must hold all seven, so a position that never varies fails.
        Dim drawn = Enumerable.Range(1, 7).Select(Function(label) New HashSet(Of String)).ToArray()
        For round = 1 To 100
            Click("Button1")
            Dim shown = Numbers()
            Assert.Matches("^[1-7]( [1-7]){6}$", shown)
            Dim melody = shown.Split(" "c)
            ' Each letter is its number's place in ABCDEFG, e.g. a shown "3 1" must read "C A".
            Assert.Equal(String.Join(" ", melody.Select(Function(n) "ABCDEFG"(CInt(n) - 1))), Letters())
            For label = 0 To 6
                drawn(label).Add(melody(label))
            Next
            Threading.Thread.Sleep(2)
        Next
        Assert.All(drawn, Sub(numbers) Assert.Equal(7, numbers.Count))
    End Sub

    <Fact>
    Public Sub PlayForwardLightsEachPairFromFirstToSeventh()
        Click("Button1")
        ' Play records only changes in the orange labels, so Forward is the pairs "1 8" through "7
        ' 14", each number lit with its letter, then "" once the run stops.
        Assert.Equal(Forward, Play("Button2"))
    End Sub

    <Fact>
    Public Sub PlayBackwardLightsEachPairFromSeventhToFirst()
        Click("Button1")
        Assert.Equal(Backward, Play("Button3"))
    End Sub

    <Fact>
    Public Sub TempoSetsBothTimersAndHighlightsItsLabel()
        ' End moves the slider to its lowest value, 1, so the three Up presses climb to 2, 3 and
        ' 4.
        PressOnSlider(Keys.End)
        AssertTempo(1)
        For value = 2 To 4
            PressOnSlider(Keys.Up)
            AssertTempo(value)
        Next
        For value = 1 To 4
            ' Label15 to Label18 set tempo 1 to 4 directly, e.g. Label16 gives tempo 2 and 500 ms.
            ClickLabel("Label" & (14 + value))
            AssertTempo(value)
        Next
    End Sub

    <Theory>
    <InlineData(0, "_")>
    <InlineData(1, "A_")>
    Public Sub SoundBankPlaysItsOwnSounds(bank As Integer, sounds As String)
        ' Seven melody lines, then the tempo, then the bank; setting SoundBank afterwards replaces
        ' the opened bank.
        Open("1", "2", "3", "4", "5", "6", "7", "3", "0")
        SoundBank = bank
        Dim played = Notes(Sub()
                               Assert.Equal(Forward, Play("Button2"))
                               Assert.Equal(Backward, Play("Button3"))
                           End Sub)
        ' Forward then backward plays each number twice: 1 to 7, then 7 to 1, fourteen notes.
        Dim order = {1, 2, 3, 4, 5, 6, 7, 7, 6, 5, 4, 3, 2, 1}
        Assert.Equal(order.Length, played.Count)
        ' Notes still held by their device come back empty, so only written ones are compared,
        ' each with the sound file named by the prefix and number, e.g. bank 1 and number 3 give
        ' A_3.
        Dim written = Enumerable.Range(0, order.Length).Where(Function(i) played(i).Length > 0).ToList()
        For Each i In written
            Assert.Equal(Sound(sounds & order(i)), played(i))
        Next
        ' Even with some notes unwritten, all seven numbers must have been checked at least once.
        Assert.Equal(7, written.Select(Function(i) order(i)).Distinct().Count())
    End Sub

    <Fact>
    Public Sub SaveOverwritesFileWithMelodyTempoAndSoundBank()
        Click("Button1")
        ' Label16 sets tempo 2 and bank 1 is chosen, so the saved file ends in "2" then "1".
        ClickLabel("Label16")
        SoundBank = 1
        Dim file = Path.Combine(Folder, "saved.muz")
        ' Twelve old lines exceed the nine Save writes, so leftovers would show if Save did not
        ' replace the whole file.
        IO.File.WriteAllLines(file, Enumerable.Repeat("old", 12))
        Answer("Button4", file, "Save")
        Assert.Equal(Numbers().Split(" "c).Concat({"2", "1"}), IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Public Sub OpenRestoresMelodyLettersTempoAndSoundBank()
        ' The last two lines give tempo 1 and bank 1.
        Open("7", "6", "5", "4", "3", "2", "1", "1", "1")
        Assert.Equal("7 6 5 4 3 2 1", Numbers())
        Assert.Equal("G F E D C B A", Letters())
        AssertTempo(1)
        Assert.Equal(1, SoundBank)
    End Sub
End Class
