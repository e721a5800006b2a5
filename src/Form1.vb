Imports System.IO
''' <summary>
''' This single form holds all state. The number labels are Label1 to Label7 and their letter labels
''' Label8 to Label14. Timer1 plays forwards and Timer2 backwards. Label15 to Label18 show the four
''' tempo positions of TrackBar1.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' T1 is the forward step counter: 0 while idle, 1 to 7 for the note being played, and 8 for
    ''' the closing tick.
    ''' </summary>
    Private T1 As Integer = 0
    ''' <summary>
    ''' T2 is the reverse step counter: 8 while idle, so that the first decrement lands on 7.
    ''' </summary>
    Private T2 As Integer = 8
    ''' <summary>
    ''' These are written only by Button1_Click. Playback and Save read the labels instead.
    ''' </summary>
    Private A1, A2, A3, A4, A5, A6, A7 As Integer
    ''' <summary>
    ''' This is replaced with a new instance on every Generate click.
    ''' </summary>
    Private RANDOM As System.Random
    ''' <summary>
    ''' These hold the letters for A1..A7. They are set and shown only by Button1_Click.
    ''' </summary>
    Private B1, b2, b3, b4, b5, b6, b7 As String

    ''' <summary>
    ''' This draws seven numbers 1 to 7 and shows each as a number in Label1 to Label7 and as a
    ''' letter in Label8 to Label14.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A new Random is made on each click and seeded from the system clock. Next(1, 8) excludes
        ' its upper bound, so every value is 1 to 7, the range the letter mapping and the playback
        ' branches handle.
        RANDOM = New Random
        ' Each of the seven draws is independent, so repeats are allowed and nothing makes the
        ' seven numbers differ; one click can give 3, 3, 5, 1, 3, 7, 2. With seven possible values
        ' in each of seven positions there are 7^7 = 823,543 possible melodies, and every value
        ' has the same 1-in-7 chance at each position.
        A1 = RANDOM.Next(1, 8)
        ' The integer is stored as its text, "1" to "7". Playback and Save compare and write these
        ' strings, so the labels, not A1..A7, hold the melody they use. Because playback reads the
        ' labels at each tick, generating during a run changes the notes still to come.
        Label1.Text = A1
        ' A2 to A7 come from the same Random instance created above. All seven numbers of one
        ' click are therefore successive values of one seeded sequence, not seven separately
        ' seeded draws.
        A2 = RANDOM.Next(1, 8)
        ' Assigning an Integer to Text uses VB's implicit narrowing conversion, which compiles
        ' only with Option Strict Off. The same setting lets Button5_Click assign a String line
        ' directly to TrackBar1.Value and ComboBox1.SelectedIndex.
        Label2.Text = A2
        A3 = RANDOM.Next(1, 8)
        Label3.Text = A3
        ' Each draw is written to its number label at once, so the seven number labels are all
        ' replaced before any letter is computed.
        A4 = RANDOM.Next(1, 8)
        Label4.Text = A4
        A5 = RANDOM.Next(1, 8)
        Label5.Text = A5
        A6 = RANDOM.Next(1, 8)
        Label6.Text = A6
        A7 = RANDOM.Next(1, 8)
        ' After this line Label1 to Label7 hold the new melody as text. The letter ladders below
        ' still read A1 to A7, not these labels, and the two always agree because each label was
        ' just set from its variable.
        Label7.Text = A7
        'B1
        If A1 = 1 Then
            ' The ladder maps a number n to the nth letter from "A": 1 gives "A", 5 gives "E" and
            ' 7 gives "G". There is no Else branch, but Next(1, 8) guarantees that one of the
            ' seven tests succeeds, so B1 is overwritten on every click.
            B1 = "A"
        ElseIf A1 = 2 Then
            B1 = "B"
        ElseIf A1 = 3 Then
            B1 = "C"
        ElseIf A1 = 4 Then
            B1 = "D"
        ElseIf A1 = 5 Then
            B1 = "E"
        ElseIf A1 = 6 Then
            B1 = "F"
        ElseIf A1 = 7 Then
            ' Seven is the top of the range and maps to "G". Next never returns its exclusive
            ' bound of 8, so no test past this one is needed.
            B1 = "G"
        End If
        'B2
        If A2 = 1 Then
            ' b2 uses the same ladder for A2; a draw of 3 fails two tests and gives "C". The seven
            ' ladders differ only in their A and b variables. A change to the mapping must
            ' therefore be made in all seven, and also in the matching block of Button5_Click,
            ' which rebuilds the letters from the labels.
            b2 = "A"
        ElseIf A2 = 2 Then
            b2 = "B"
        ElseIf A2 = 3 Then
            b2 = "C"
        ElseIf A2 = 4 Then
            b2 = "D"
        ElseIf A2 = 5 Then
            b2 = "E"
        ElseIf A2 = 6 Then
            b2 = "F"
        ElseIf A2 = 7 Then
            b2 = "G"
        End If
        'b3
        If A3 = 1 Then
            ' b3 comes from A3; for example, A3 = 6 fails the first five tests and sets "F".
            b3 = "A"
        ElseIf A3 = 2 Then
            b3 = "B"
        ElseIf A3 = 3 Then
            b3 = "C"
        ElseIf A3 = 4 Then
            b3 = "D"
        ElseIf A3 = 5 Then
            b3 = "E"
        ElseIf A3 = 6 Then
            b3 = "F"
        ElseIf A3 = 7 Then
            b3 = "G"
        End If
        'b4
        If A4 = 1 Then
            ' b4 comes from A4; a draw of 1 matches the first test and gives "A".
            b4 = "A"
        ElseIf A4 = 2 Then
            b4 = "B"
        ElseIf A4 = 3 Then
            b4 = "C"
        ElseIf A4 = 4 Then
            b4 = "D"
        ElseIf A4 = 5 Then
            b4 = "E"
        ElseIf A4 = 6 Then
            b4 = "F"
        ElseIf A4 = 7 Then
            b4 = "G"
        End If
        'b5
        If A5 = 1 Then
            ' b5 comes from A5; a draw of 4 gives "D".
            b5 = "A"
        ElseIf A5 = 2 Then
            b5 = "B"
        ElseIf A5 = 3 Then
            b5 = "C"
        ElseIf A5 = 4 Then
            b5 = "D"
        ElseIf A5 = 5 Then
            b5 = "E"
        ElseIf A5 = 6 Then
            b5 = "F"
        ElseIf A5 = 7 Then
            b5 = "G"
        End If
        'b6
        If A6 = 1 Then
            ' b6 comes from A6; a draw of 2 gives "B".
            b6 = "A"
        ElseIf A6 = 2 Then
            b6 = "B"
        ElseIf A6 = 3 Then
            b6 = "C"
        ElseIf A6 = 4 Then
            b6 = "D"
        ElseIf A6 = 5 Then
            b6 = "E"
        ElseIf A6 = 6 Then
            b6 = "F"
        ElseIf A6 = 7 Then
            b6 = "G"
        End If
        'b7
        If A7 = 1 Then
            ' b7 comes from A7, the last position; a draw of 7 reaches the final test and gives
            ' "G".
            b7 = "A"
        ElseIf A7 = 2 Then
            b7 = "B"
        ElseIf A7 = 3 Then
            b7 = "C"
        ElseIf A7 = 4 Then
            b7 = "D"
        ElseIf A7 = 5 Then
            b7 = "E"
        ElseIf A7 = 6 Then
            b7 = "F"
        ElseIf A7 = 7 Then
            b7 = "G"
        End If
        'RESULTS
        Label8.Text = B1
        ' The letters are copied to the labels only after all seven ladders have run, so Label8 to
        ' Label14 change together. These labels are display only: playback and Save read Label1 to
        ' Label7 alone.
        Label9.Text = b2
        Label10.Text = b3
        Label11.Text = b4
        Label12.Text = b5
        Label13.Text = b6
        Label14.Text = b7
    End Sub

    ''' <summary>
    ''' This starts forward playback. Each tick of Timer1 sounds one position, from Label1 to
    ''' Label7.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Start has no effect on a timer that is already running, so pressing Play >> during a run
        ' does not restart it or reset T1. After a stop, the first step comes one Interval after
        ' the click, not at once.
        Timer1.Start()
    End Sub
    '1 - 7
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' T1 counts the ticks of one forward run. Ticks 1 to 7 sound Label1 to Label7, and tick 8
        ' plays nothing, clears the highlight and stops the timer. A run therefore lasts eight
        ' intervals: at 300 ms that is 8 × 300 = 2400 ms, and at 100 ms it is 800 ms.
        T1 = T1 + 1
        ' The stop and the reset of T1 happen only inside the branches for SelectedIndex 0 and 1.
        ' With any other index no step matches and the counter keeps climbing past 8, so playback
        ' expects the sound set to be 0 or 1. Form1_Load sets 0, and the DropDownList style keeps
        ' the user from clearing it; only Button5_Click can set something else.
        If ComboBox1.SelectedIndex = 0 Then

            ' Each step turns exactly one number label and the letter label beside it orange
            ' (Label1 with Label8, up to Label7 with Label14) and every other label white. Because
            ' of this, the previous step's highlight never needs clearing on its own. The note is
            ' chosen from the label text, not from A1..A7, so a melody opened from a file plays
            ' the same way as a generated one. Text other than "1" to "7" still highlights the
            ' step but plays nothing. Background mode returns at once, so the tick handler does
            ' not wait for the sound to finish.
            If T1 = 1 Then
                ' This branch runs on the first tick after Play >>, when T1 rises from 0 to 1. At
                ' 300 ms per tick, Label1 sounds about 300 ms after the click.
                Label1.ForeColor = Drawing.Color.Orange
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                ' The letter labels follow the number labels with an offset of seven. Position n
                ' lights Label n and Label n+7, so step 1 lights Label8 and step 7 lights Label14.
                Label8.ForeColor = Drawing.Color.Orange
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label1.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label1.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label1.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label1.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label1.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label1.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label1.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            End If

            ' Each step is a separate If, not an ElseIf, but T1 holds one value during a tick, so
            ' at most one of the eight blocks runs. A new step needs a test value of its own. At
            ' T1 = 2, Label2 and Label9 light two intervals after the start, which is 600 ms at
            ' 300 ms per tick.
            If T1 = 2 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.Orange
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.Orange
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label2.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label2.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label2.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label2.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label2.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label2.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label2.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            End If

            ' Trace at 500 ms: Play >> at t = 0, then ticks at 500, 1000 and 1500 ms set T1 to 1,
            ' 2 and 3, so Label3 sounds at about 1500 ms.
            If T1 = 3 Then

                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.Orange
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.Orange
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label3.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label3.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label3.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label3.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label3.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label3.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label3.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            End If

            ' Step 4 is the middle of the seven. At 100 ms per tick it sounds about 400 ms after
            ' the start, and at 700 ms about 2800 ms after.
            If T1 = 4 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.Orange
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.Orange
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White

                '1

                If Label4.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label4.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label4.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label4.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label4.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label4.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label4.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            End If

            ' Step 5 lights Label5 and its letter Label12 (5 + 7). If the tempo was changed during
            ' the run, this step already follows the new interval. Setting Interval on a running
            ' Windows Forms timer restarts its countdown with the new value.
            If T1 = 5 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.Orange
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.Orange
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label5.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label5.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label5.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label5.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label5.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label5.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label5.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            End If

            ' Step 6 lights Label6 and Label13. The counter has only one step left to sound before
            ' the closing tick.
            If T1 = 6 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.Orange
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.Orange
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label6.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label6.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label6.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label6.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label6.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label6.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label6.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            End If

            ' Step 7 is the last step that sounds. The next tick, T1 = 8, only clears, so the last
            ' note keeps its highlight for a full interval like every other note.
            If T1 = 7 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.Orange

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.Orange
                '1
                If Label7.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label7.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label7.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label7.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label7.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label7.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label7.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)

            End If

            ' Tick 8 closes the run: no note is played and all fourteen labels go back to white.
            If T1 = 8 Then
                ' The highlight goes out one interval after the last note started; at 700 ms that
                ' is 700 ms after Label7 sounded. Nothing here calls Audio.Stop. This block only
                ' resets the colours, the timer and the counter.
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                ' Stopping here means no further tick arrives until Play >> starts Timer1 again.
                Timer1.Stop()
                ' Resetting to 0 lets the next Play >> start again at Label1. Without it the next
                ' run would begin at 9 and match no step.
                T1 = 0
            End If

        ElseIf ComboBox1.SelectedIndex = 1 Then
            ' This is the same eight-step sequence as the branch above, but with the A_1 to A_7
            ' resources. Index 1 is the second item in ComboBox1.
            If T1 = 1 Then
                ' T1 is shared by both branches, and SelectedIndex is read afresh on every tick.
                ' If the sound set changes during a forward run, the remaining steps use the other
                ' resources and continue from the current T1 without restarting.
                Label1.ForeColor = Drawing.Color.Orange
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.Orange
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label1.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label1.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label1.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label1.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label1.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label1.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label1.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)
            End If

            ' The digit in the label chooses the resource with the same digit. "4" plays A_4 in
            ' this set and _4 in the first, so a saved melody sounds in either set.
            If T1 = 2 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.Orange
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.Orange
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label2.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label2.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label2.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label2.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label2.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label2.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label2.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)
            End If

            ' Step 3 of the second set lights Label3 and Label10, three intervals after the start.
            If T1 = 3 Then

                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.Orange
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.Orange
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label3.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label3.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label3.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label3.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label3.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label3.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label3.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)
            End If

            ' Step 4 of the second set lights Label4 and Label11.
            If T1 = 4 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.Orange
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.Orange
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White

                '1

                If Label4.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label4.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label4.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label4.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label4.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label4.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label4.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)
            End If

            ' Step 5 of the second set lights Label5 and Label12.
            If T1 = 5 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.Orange
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.Orange
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label5.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label5.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label5.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label5.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label5.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label5.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label5.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)
            End If

            ' Step 6 of the second set lights Label6 and Label13.
            If T1 = 6 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.Orange
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.Orange
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label6.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label6.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label6.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label6.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label6.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label6.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label6.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)
            End If

            ' Step 7 is the last sounding step of the second set. The following tick clears the
            ' labels and stops the timer.
            If T1 = 7 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.Orange

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.Orange
                '1
                If Label7.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label7.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label7.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label7.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label7.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label7.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label7.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)

            End If

            ' This is the end of the run for the second sound set, handled exactly as at tick 8
            ' above.
            If T1 = 8 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                ' Stop and the reset of T1 happen in the same tick. The Windows Forms timer raises
                ' Tick on the UI thread, so no other tick can run between these two lines.
                Timer1.Stop()
                ' As above, 0 makes the next run start at Label1.
                T1 = 0
            End If
        End If

    End Sub

    '===TEMPO==========================================================================================================================

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' TrackBar1 runs from 1 to 4 (the designer's Minimum and Maximum). The values map to
        ' intervals of 700, 500, 300 and 100 ms, so a higher value means a shorter gap: an
        ' eight-tick run takes 5600 ms at 1 and 800 ms at 4. Label15 sits lowest and Label18
        ' highest, matching a vertical TrackBar whose minimum is at the bottom.
        If TrackBar1.Value = 1 Then
            ' The four intervals follow 700 − 200 × (Value − 1): 1 gives 700, 2 gives 500, 3 gives
            ' 300 and 4 gives 100 ms. Each branch also sets the other three tempo labels white, so
            ' exactly one of Label15 to Label18 is yellow after a scroll.
            Timer1.Interval = 700
            Label15.ForeColor = Drawing.Color.Yellow
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 2 Then
            ' Value 2 gives 700 − 200 = 500 ms, so a forward run takes 8 × 500 = 4000 ms.
            Timer1.Interval = 500
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.Yellow
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 3 Then
            ' Value 3 gives 300 ms; a run takes 2400 ms.
            Timer1.Interval = 300
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.Yellow
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 4 Then
            ' Value 4 gives the shortest gap, 100 ms. The chain has no branch for other values,
            ' which the slider's range of 1 to 4 does not produce.
            Timer1.Interval = 100
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.Yellow
        End If

        ' Timer2 gets the same interval so forward and reverse playback go at the same tempo. The
        ' label colours set here are the same as in the block above.
        If TrackBar1.Value = 1 Then
            ' This block repeats the value tests instead of copying Timer1.Interval. The two
            ' tables must be edited together to keep both directions at the same tempo.
            Timer2.Interval = 700
            Label15.ForeColor = Drawing.Color.Yellow
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 2 Then
            Timer2.Interval = 500
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.Yellow
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 3 Then
            Timer2.Interval = 300
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.Yellow
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 4 Then
            Timer2.Interval = 100
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.Yellow
        End If

    End Sub

    ''' <summary>
    ''' Load runs before the form is first shown, so both timers get intervals that match the slider
    ''' before either Play button can be pressed. Setting SelectedIndex below raises
    ''' SelectedIndexChanged, whose handler is empty.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The designer leaves ComboBox1 unselected. Both tick handlers act only on index 0 or 1,
        ' so the first sound set is chosen here.
        ComboBox1.SelectedIndex = 0

        ' The designer sets TrackBar1.Value to 3 but both timers to 500 ms and every tempo label
        ' yellow. These blocks bring both intervals (300 ms for value 3) and the single yellow
        ' highlight in line with the slider before anything is played.
        If TrackBar1.Value = 1 Then
            ' This is the same table as TrackBar1_Scroll. With the designer's Value of 3, only the
            ' third branch runs, and Timer1 gets 300 ms.
            Timer1.Interval = 700
            Label15.ForeColor = Drawing.Color.Yellow
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 2 Then
            Timer1.Interval = 500
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.Yellow
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 3 Then
            Timer1.Interval = 300
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.Yellow
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 4 Then
            Timer1.Interval = 100
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.Yellow
        End If

        ' Timer2 gets its interval from the same value, so reverse playback starts at the same
        ' tempo as forward.
        If TrackBar1.Value = 1 Then
            Timer2.Interval = 700
            Label15.ForeColor = Drawing.Color.Yellow
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 2 Then
            Timer2.Interval = 500
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.Yellow
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 3 Then
            Timer2.Interval = 300
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.Yellow
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 4 Then
            Timer2.Interval = 100
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.Yellow
        End If

    End Sub

    ''' <summary>
    ''' Clicking a tempo label is a shortcut for moving the slider. Each of the four label handlers
    ''' sets Value, both intervals and the single yellow highlight to what TrackBar1_Scroll would
    ''' set for that value.
    ''' </summary>
    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click
        ' Setting Value from code does not raise Scroll, so the interval and the highlight are set
        ' here directly. Value 4 is the top of the slider, next to Label18.
        TrackBar1.Value = 4
        'Timer
        Timer1.Interval = 100
        ' Both timers change together, so the tempo is the same whichever direction is played
        ' next.
        Timer2.Interval = 100
        ' The other three tempo labels are set white, so the highlight moves here from whichever
        ' label had it.
        Label15.ForeColor = Drawing.Color.White
        Label16.ForeColor = Drawing.Color.White
        Label17.ForeColor = Drawing.Color.White
        Label18.ForeColor = Drawing.Color.Yellow
    End Sub

    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click
        ' Same as Label18_Click, for value 3 and 300 ms.
        TrackBar1.Value = 3
        'Timer
        Timer1.Interval = 300
        Timer2.Interval = 300
        Label15.ForeColor = Drawing.Color.White
        Label16.ForeColor = Drawing.Color.White
        Label17.ForeColor = Drawing.Color.Yellow
        Label18.ForeColor = Drawing.Color.White
    End Sub

    Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.Click
        ' Same as Label18_Click, for value 2 and 500 ms.
        TrackBar1.Value = 2
        'Timer
        Timer1.Interval = 500
        Timer2.Interval = 500
        Label15.ForeColor = Drawing.Color.White
        Label16.ForeColor = Drawing.Color.Yellow
        Label17.ForeColor = Drawing.Color.White
        Label18.ForeColor = Drawing.Color.White
    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click
        ' Same as Label18_Click, for value 1 and 700 ms, the bottom of the slider.
        TrackBar1.Value = 1
        Timer1.Interval = 700
        Timer2.Interval = 700
        Label15.ForeColor = Drawing.Color.Yellow
        Label16.ForeColor = Drawing.Color.White
        Label17.ForeColor = Drawing.Color.White
        Label18.ForeColor = Drawing.Color.White
    End Sub

    ''' <summary>
    ''' This is reverse playback: the same steps as Timer1_Tick, visited from Label7 down to Label1.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' T2 starts at 8 and counts down before any test. The ticks see 7, 6, ... 1, which sound
        ' Label7 back to Label1, and then 0, which clears and stops. Like the forward run, this
        ' takes eight intervals.
        T2 = T2 - 1
        ' As in Timer1_Tick, the stop and the reset of T2 sit only inside the branches for index 0
        ' and 1, so the sound set must be one of those two while Timer2 runs.
        If ComboBox1.SelectedIndex = 0 Then

            ' In reverse, T2 = 1 is the last sounding step, reached on the seventh tick: ticks 1
            ' to 7 give T2 = 7, 6, 5, 4, 3, 2, 1. At 500 ms per tick, Label1 sounds about 7 × 500
            ' = 3500 ms after Play <<.
            If T2 = 1 Then
                Label1.ForeColor = Drawing.Color.Orange
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.Orange
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label1.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label1.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label1.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label1.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label1.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label1.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label1.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            End If

            ' T2 = 2 comes on the sixth tick. The steps test a position value, not a tick count,
            ' so the blocks keep the same order as in Timer1_Tick and only the counter's direction
            ' differs.
            If T2 = 2 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.Orange
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.Orange
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label2.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label2.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label2.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label2.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label2.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label2.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label2.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            End If

            ' T2 = 3 comes on the fifth tick.
            If T2 = 3 Then

                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.Orange
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.Orange
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label3.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label3.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label3.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label3.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label3.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label3.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label3.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            End If

            ' T2 = 4 falls on the fourth tick in both directions. Label4 therefore sounds at the
            ' same moment forwards or backwards: 4 × the interval, or 1200 ms at 300 ms.
            If T2 = 4 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.Orange
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.Orange
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White

                '1

                If Label4.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label4.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label4.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label4.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label4.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label4.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label4.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            End If

            ' T2 = 5 comes on the third tick.
            If T2 = 5 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.Orange
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.Orange
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label5.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label5.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label5.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label5.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label5.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label5.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label5.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            End If

            ' T2 = 6 comes on the second tick.
            If T2 = 6 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.Orange
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.Orange
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label6.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label6.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label6.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label6.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label6.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label6.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label6.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            End If

            ' T2 = 7 is the first tick after Play <<, so Label7 and Label14 light first. Their
            ' note sounds one interval after the click.
            If T2 = 7 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.Orange

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.Orange
                '1
                If Label7.Text = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                '2
                If Label7.Text = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                '3
                If Label7.Text = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                '4
                If Label7.Text = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                '5
                If Label7.Text = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                '6
                If Label7.Text = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                '7
                If Label7.Text = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)

            End If

            ' The end marker here is 0, not 8 as in Timer1_Tick, because the count runs downward.
            If T2 = 0 Then
                ' T2 reaches 0 on the eighth tick. As at the end of a forward run, this step plays
                ' nothing and only clears the labels.
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                ' After Stop no further reverse tick arrives until Button3 starts Timer2 again.
                Timer2.Stop()
                ' Restoring 8 rather than 0 is what lets the next Play << begin at Label7. The
                ' decrement comes first in the tick, so the first step after a restart is 7. Left
                ' at 0, the next run would start at -1 and match no step.
                T2 = 8
            End If

        ElseIf ComboBox1.SelectedIndex = 1 Then
            ' This is the reverse run with the A_1 to A_7 resources, stepping 7 down to 1 as in
            ' the branch above.
            If T2 = 1 Then
                ' As in the forward handler, the sound set is read on each tick. A change during a
                ' reverse run switches the remaining notes to the other set, and counting
                ' continues from the current T2.
                Label1.ForeColor = Drawing.Color.Orange
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.Orange
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label1.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label1.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label1.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label1.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label1.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label1.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label1.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)
            End If

            ' T2 = 2 of the second set lights Label2 and Label9 on the sixth tick.
            If T2 = 2 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.Orange
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.Orange
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label2.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label2.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label2.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label2.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label2.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label2.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label2.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)
            End If

            ' T2 = 3 of the second set comes on the fifth tick.
            If T2 = 3 Then

                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.Orange
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.Orange
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label3.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label3.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label3.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label3.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label3.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label3.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label3.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)
            End If

            ' T2 = 4 of the second set comes on the fourth tick, the same moment as in a forward
            ' run.
            If T2 = 4 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.Orange
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.Orange
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White

                '1

                If Label4.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label4.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label4.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label4.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label4.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label4.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label4.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)
            End If

            ' T2 = 5 of the second set comes on the third tick.
            If T2 = 5 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.Orange
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.Orange
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label5.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label5.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label5.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label5.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label5.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label5.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label5.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)
            End If

            ' T2 = 6 of the second set comes on the second tick.
            If T2 = 6 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.Orange
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.Orange
                Label14.ForeColor = Drawing.Color.White
                '1
                If Label6.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label6.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label6.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label6.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label6.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label6.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label6.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)
            End If

            ' T2 = 7 of the second set is the first reverse step and sounds one interval after
            ' Play <<.
            If T2 = 7 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.Orange

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.Orange
                '1
                If Label7.Text = "1" Then My.Computer.Audio.Play(My.Resources.A_1, AudioPlayMode.Background)
                '2
                If Label7.Text = "2" Then My.Computer.Audio.Play(My.Resources.A_2, AudioPlayMode.Background)
                '3
                If Label7.Text = "3" Then My.Computer.Audio.Play(My.Resources.A_3, AudioPlayMode.Background)
                '4
                If Label7.Text = "4" Then My.Computer.Audio.Play(My.Resources.A_4, AudioPlayMode.Background)
                '5
                If Label7.Text = "5" Then My.Computer.Audio.Play(My.Resources.A_5, AudioPlayMode.Background)
                '6
                If Label7.Text = "6" Then My.Computer.Audio.Play(My.Resources.A_6, AudioPlayMode.Background)
                '7
                If Label7.Text = "7" Then My.Computer.Audio.Play(My.Resources.A_7, AudioPlayMode.Background)

            End If

            ' This ends the reverse run for the second sound set. It restores 8 for the same
            ' reason as the first set.
            If T2 = 0 Then
                Label1.ForeColor = Drawing.Color.White
                Label2.ForeColor = Drawing.Color.White
                Label3.ForeColor = Drawing.Color.White
                Label4.ForeColor = Drawing.Color.White
                Label5.ForeColor = Drawing.Color.White
                Label6.ForeColor = Drawing.Color.White
                Label7.ForeColor = Drawing.Color.White

                Label8.ForeColor = Drawing.Color.White
                Label9.ForeColor = Drawing.Color.White
                Label10.ForeColor = Drawing.Color.White
                Label11.ForeColor = Drawing.Color.White
                Label12.ForeColor = Drawing.Color.White
                Label13.ForeColor = Drawing.Color.White
                Label14.ForeColor = Drawing.Color.White
                Timer2.Stop()
                T2 = 8
            End If
        End If
    End Sub

    ''' <summary>
    ''' Play &lt;&lt; and Play &gt;&gt; use separate timers and separate counters, so both can run
    ''' at once. Each tick repaints all fourteen labels for its own step. The highlight then jumps
    ''' between the two positions, and both runs start their notes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' As with Play >>, pressing again during a run changes nothing. The run begins from
        ' whatever T2 holds, which is 8 after a completed run.
        Timer2.Start()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' This writes the shown melody, the tempo and the sound set to a text file chosen by the user.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Result As System.Windows.Forms.DialogResult = SaveFileDialog1.ShowDialog()
        ' In VB, comparing a String to Nothing with = is also true for an empty string. This test
        ' therefore catches both a cancelled dialog and an empty file name.
        If Result <> System.Windows.Forms.DialogResult.OK OrElse SaveFileDialog1.FileName = Nothing Then

        Else
            ' Passing False for append overwrites an existing file instead of adding to it. The
            ' labels are written rather than A1..A7, so a melody that was opened and not
            ' regenerated is saved as shown.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, Label1.Text + vbNewLine + Label2.Text + vbNewLine + Label3.Text + vbNewLine + Label4.Text + vbNewLine + Label5.Text + vbNewLine + Label6.Text + vbNewLine + Label7.Text + vbNewLine + CStr(TrackBar1.Value) + vbNewLine + CStr(ComboBox1.SelectedIndex), False)
        End If
    End Sub

    ''' <summary>
    ''' This reads a file written by Button4_Click and restores the numbers, letters, tempo and
    ''' sound set.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' This is the same dialog test as in Save. When the result is not OK, nothing is read and
        ' the labels keep their text.
        Dim Result As System.Windows.Forms.DialogResult = OpenFileDialog1.ShowDialog()
        ' The reader is declared outside the Try so that Finally can see it. It is assigned before
        ' the Try, so a failed open leaves the method without reaching Close.
        Dim OpenFile As System.IO.StreamReader

        If Result <> System.Windows.Forms.DialogResult.OK OrElse OpenFileDialog1.FileName = Nothing Then

        Else
            ' ReadLine returns Nothing once the file runs out. A label given Nothing shows empty
            ' text, which plays no note and leaves its letter label unchanged further down.
            OpenFile = My.Computer.FileSystem.OpenTextFileReader(OpenFileDialog1.FileName)
            ' The Finally block closes the file even when the tempo or sound set line is refused.
            Try
                ' Data is reused for every line. Each ReadLine replaces it, so only the line just
                ' read is held.
                Dim Data As String
                ' The first line goes to Label1 as it stands, with no check. ReadLine removes the
                ' line ending, so "4" arrives as "4". Text such as "04" or "4 " is shown but
                ' matches none of the "1" to "7" tests in playback or in the letter blocks.
                Data = OpenFile.ReadLine
                Label1.Text = Data
                Data = OpenFile.ReadLine
                Label2.Text = Data
                Data = OpenFile.ReadLine
                Label3.Text = Data
                Data = OpenFile.ReadLine
                Label4.Text = Data
                Data = OpenFile.ReadLine
                Label5.Text = Data
                Data = OpenFile.ReadLine
                Label6.Text = Data
                Data = OpenFile.ReadLine
                ' All seven number labels are set before the tempo line is checked. If the tempo
                ' or set line is refused, the exception leaves the method before the letter and
                ' interval blocks below, so the new numbers appear beside the old letters and the
                ' old timer intervals.
                Label7.Text = Data

                ' The eighth line is the tempo, written by Save from TrackBar1.Value.
                Data = OpenFile.ReadLine
                ' The line is converted to Integer implicitly. A value outside 1 to 4 makes the
                ' TrackBar raise ArgumentOutOfRangeException; this includes the 0 that a missing line
                ' (Nothing) converts to. Non-numeric text, including an empty line, fails the
                ' conversion with InvalidCastException. Assigning Value from code does not raise
                ' Scroll, so the timers pick up this tempo only in the interval blocks at the end of
                ' this method.
                TrackBar1.Value = Data
                ' The ninth line is the sound set index. Any lines after it are never read.
                Data = OpenFile.ReadLine
                ' SelectedIndex accepts -1, 0 or 1 here; any larger number raises
                ' ArgumentOutOfRangeException. A -1 clears the selection, and the tick handlers then
                ' neither play nor stop.
                ComboBox1.SelectedIndex = Data
            Finally
                ' Close releases the file. It runs on success and also when one of the conversions
                ' above throws.
                OpenFile.Close()
            End Try
        End If

        ' The letters are recomputed from the number labels with the same mapping as Button1_Click
        ' (1→A through 7→G). Playback and Save read only the labels, so A1..A7 and B1..b7 are left
        ' as they were. This block and the tempo blocks below also run when the dialog was
        ' cancelled; they then just recompute from what is already shown. Text outside "1" to "7"
        ' leaves its letter label as it was.
        If Label1.Text = "1" Then : Label8.Text = "A"
        ElseIf Label1.Text = "2" Then : Label8.Text = "B"
        ElseIf Label1.Text = "3" Then : Label8.Text = "C"
        ElseIf Label1.Text = "4" Then : Label8.Text = "D"
        ElseIf Label1.Text = "5" Then : Label8.Text = "E"
        ElseIf Label1.Text = "6" Then : Label8.Text = "F"
        ElseIf Label1.Text = "7" Then : Label8.Text = "G"
        End If

        ' Label9 gets the letter for Label2, using the same mapping; "6" gives "F". Because this
        ' block reads the labels, not A2, a melody opened from a file gets its letters here.
        If Label2.Text = "1" Then : Label9.Text = "A"
        ElseIf Label2.Text = "2" Then : Label9.Text = "B"
        ElseIf Label2.Text = "3" Then : Label9.Text = "C"
        ElseIf Label2.Text = "4" Then : Label9.Text = "D"
        ElseIf Label2.Text = "5" Then : Label9.Text = "E"
        ElseIf Label2.Text = "6" Then : Label9.Text = "F"
        ElseIf Label2.Text = "7" Then : Label9.Text = "G"
        End If

        ' Label10 follows Label3; "2" gives "B".
        If Label3.Text = "1" Then : Label10.Text = "A"
        ElseIf Label3.Text = "2" Then : Label10.Text = "B"
        ElseIf Label3.Text = "3" Then : Label10.Text = "C"
        ElseIf Label3.Text = "4" Then : Label10.Text = "D"
        ElseIf Label3.Text = "5" Then : Label10.Text = "E"
        ElseIf Label3.Text = "6" Then : Label10.Text = "F"
        ElseIf Label3.Text = "7" Then : Label10.Text = "G"
        End If

        ' Label11 follows Label4; "7" gives "G".
        If Label4.Text = "1" Then : Label11.Text = "A"
        ElseIf Label4.Text = "2" Then : Label11.Text = "B"
        ElseIf Label4.Text = "3" Then : Label11.Text = "C"
        ElseIf Label4.Text = "4" Then : Label11.Text = "D"
        ElseIf Label4.Text = "5" Then : Label11.Text = "E"
        ElseIf Label4.Text = "6" Then : Label11.Text = "F"
        ElseIf Label4.Text = "7" Then : Label11.Text = "G"
        End If

        ' Label12 follows Label5; "1" gives "A".
        If Label5.Text = "1" Then : Label12.Text = "A"
        ElseIf Label5.Text = "2" Then : Label12.Text = "B"
        ElseIf Label5.Text = "3" Then : Label12.Text = "C"
        ElseIf Label5.Text = "4" Then : Label12.Text = "D"
        ElseIf Label5.Text = "5" Then : Label12.Text = "E"
        ElseIf Label5.Text = "6" Then : Label12.Text = "F"
        ElseIf Label5.Text = "7" Then : Label12.Text = "G"
        End If

        ' Label13 follows Label6; "5" gives "E".
        If Label6.Text = "1" Then : Label13.Text = "A"
        ElseIf Label6.Text = "2" Then : Label13.Text = "B"
        ElseIf Label6.Text = "3" Then : Label13.Text = "C"
        ElseIf Label6.Text = "4" Then : Label13.Text = "D"
        ElseIf Label6.Text = "5" Then : Label13.Text = "E"
        ElseIf Label6.Text = "6" Then : Label13.Text = "F"
        ElseIf Label6.Text = "7" Then : Label13.Text = "G"
        End If

        ' Label14 follows Label7, the last position; "3" gives "C".
        If Label7.Text = "1" Then : Label14.Text = "A"
        ElseIf Label7.Text = "2" Then : Label14.Text = "B"
        ElseIf Label7.Text = "3" Then : Label14.Text = "C"
        ElseIf Label7.Text = "4" Then : Label14.Text = "D"
        ElseIf Label7.Text = "5" Then : Label14.Text = "E"
        ElseIf Label7.Text = "6" Then : Label14.Text = "F"
        ElseIf Label7.Text = "7" Then : Label14.Text = "G"
        End If

        ' This applies the loaded TrackBar1.Value to both timers and to the tempo labels, because
        ' setting Value from code raised no Scroll.
        If TrackBar1.Value = 1 Then
            ' This is the same interval table as TrackBar1_Scroll. For a loaded tempo of 2, Timer1
            ' gets 500 ms and Label16 becomes the only yellow tempo label.
            Timer1.Interval = 700
            Label15.ForeColor = Drawing.Color.Yellow
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 2 Then
            Timer1.Interval = 500
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.Yellow
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 3 Then
            Timer1.Interval = 300
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.Yellow
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 4 Then
            Timer1.Interval = 100
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.Yellow
        End If

        ' Timer2 gets the same interval from the loaded value, so both directions play at the
        ' opened file's tempo.
        If TrackBar1.Value = 1 Then
            Timer2.Interval = 700
            Label15.ForeColor = Drawing.Color.Yellow
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 2 Then
            Timer2.Interval = 500
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.Yellow
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 3 Then
            Timer2.Interval = 300
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.Yellow
            Label18.ForeColor = Drawing.Color.White
        ElseIf TrackBar1.Value = 4 Then
            Timer2.Interval = 100
            Label15.ForeColor = Drawing.Color.White
            Label16.ForeColor = Drawing.Color.White
            Label17.ForeColor = Drawing.Color.White
            Label18.ForeColor = Drawing.Color.Yellow
        End If
    End Sub
End Class
