Imports System.Reflection
Imports Bump_Hoster.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program the way a user does: the main window from its default instance, clicks on
''' its real controls, message boxes answered, and the world client stand-in's transcript.
''' </summary>
Public Module Harness

    Public ReadOnly ChatFile As String = Path.Combine(Path.GetTempPath(), "bump-tests-chat.txt")
    ''' <summary>Answers for the next message boxes, in order; any other box is answered No.</summary>
    Public Answers As New Queue(Of DialogResult)
    ''' <summary>The caption of every message box shown since the program started.</summary>
    Public Captions As New List(Of String)
    ''' <summary>What the user does in the next dialog (About, settings) that the program opens.</summary>
    Public OnDialog As Action(Of Form)
    Private WithEvents Answerer As Timer

    ''' <summary>Starts the program with default settings on an empty transcript, or with no world client at all.</summary>
    Public Function StartProgram(Optional ByVal world As Boolean = True, Optional ByVal settings As Action = Nothing) As Form1
        Directory.SetCurrentDirectory(System.Windows.Forms.Application.StartupPath)
        If Answerer Is Nothing Then Answerer = New Timer With {.Interval = 50}
        Answerer.Start()
        Answers.Enqueue(DialogResult.Yes)
        MyProject.Forms.Form1 = Nothing
        MyProject.Forms.Form3 = Nothing
        MyProject.Forms.Form5 = Nothing
        MyProject.Forms.Form6 = Nothing
        Answers.Clear()
        Captions.Clear()
        OnDialog = Nothing
        MySettings.Default.Reset()
        MySettings.Default.TalkDelay = 0.1
        MySettings.Default.ESPDelay = 0.1
        If settings IsNot Nothing Then settings()
        File.Delete("Bump.lbu")
        File.Delete("Monthly.txt")
        Environment.SetEnvironmentVariable("WORLD_CHAT", ChatFile)
        If world Then File.WriteAllText(ChatFile, "") Else File.Delete(ChatFile)
        MyProject.Forms.Form1.Show()
        Application.DoEvents()
        Return MyProject.Forms.Form1
    End Function

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each box As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form).ToList()
            If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                Captions.Add(box.Text)
                box.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.No)
            ElseIf box.Modal AndAlso box.Visible AndAlso OnDialog IsNot Nothing Then
                Dim act = OnDialog
                OnDialog = Nothing
                act(box)
            End If
        Next
    End Sub

    ''' <summary>A left click on an enabled control, as the mouse gives it.</summary>
    Public Sub Click(ByVal target As ToolStripItem)
        Assert.True(target.Enabled, target.Name & " is disabled")
        target.PerformClick()
    End Sub

    Public Sub Click(ByVal target As Control)
        Assert.True(target.Enabled, target.Name & " is disabled")
        Raise(target, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        Dim t As Type = target.GetType()
        Do While t.GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly) Is Nothing
            t = t.BaseType
        Loop
        t.GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).Invoke(target, {e})
    End Sub

    Public Function Chat() As String
        Return File.ReadAllText(ChatFile)
    End Function

    ''' <summary>Appends lines to the transcript, as players and the world do.</summary>
    Public Sub Say(ParamArray lines As String())
        File.AppendAllText(ChatFile, String.Join(vbLf, lines) & vbLf)
    End Sub

    ''' <summary>Starts a game and registers the players.</summary>
    Public Function StartGame(ParamArray names As String()) As Form1
        Dim main = StartProgram()
        Click(main.btnStartGame)
        Say(names.Select(Function(n) "ESP from " & n & ": Register me please!").ToArray())
        Click(main.btnGetRegisters)
        Return main
    End Function

    ''' <summary>Sends the next round's marbles: New Round (confirmed), or Next Round then Send Marbles.</summary>
    Public Sub NewRound(ByVal main As Form1)
        If main.btnNextRound.Text = "New Round" Then
            Answers.Enqueue(DialogResult.Yes)
        Else
            Click(main.btnNextRound)
        End If
        Click(main.btnNextRound)
    End Sub

    ''' <summary>A player's SpinSend line: five results, 25 history cells and the round, then the set character.</summary>
    Public Function Reply(ByVal name As String, ByVal round As Integer, ByVal results As Integer(), Optional ByVal history As String = "1") As String
        Dim body = String.Join("|", results) & "|" & String.Join("|", Enumerable.Repeat(history, 25)) & "|" & round & "|" & MySettings.Default.LastCharacter
        Return "ESP from " & name & ": SpinSend|" & Form1.EncryptSpin(body)
    End Function

    ''' <summary>Plays one round: marbles sent, each named player's results replied, then Check Sends.</summary>
    Public Sub PlayRound(ByVal main As Form1, ParamArray namesAndResults As Object())
        NewRound(main)
        For i As Integer = 0 To namesAndResults.Length - 1 Step 2
            Say(Reply(CStr(namesAndResults(i)), CInt(main.lblRound.Text), CType(namesAndResults(i + 1), Integer())))
        Next
        Click(main.btnCheckSends)
    End Sub

    ''' <summary>Waits while the program goes on handling its events.</summary>
    Public Sub Pump(ByVal seconds As Double)
        Bump_Hoster.Module1.Delay(seconds)
    End Sub

    ''' <summary>The decoded lines of the saved game.</summary>
    Public Function SavedGame() As String()
        Return File.ReadAllLines("Bump.lbu").Select(Function(l) Form1.DecryptSpin(l)).ToArray()
    End Function

    Public Function Column(ByVal main As Form1, ByVal row As Integer, ByVal col As Integer) As String
        Return main.ListView1.Items(row).SubItems(col).Text
    End Function

    ''' <summary>Where the transcript ends now.</summary>
    Public Function Mark() As Integer
        Return Chat().Length
    End Function

    ''' <summary>The lines written since the mark are these, spoken by the host unless they are ESPs.</summary>
    Public Sub AssertSpoken(ByVal since As Integer, ParamArray lines As String())
        Assert.Equal(lines.Select(Function(l) If(l.StartsWith("ESP to "), l, "Host: " & l)),
                     Chat().Substring(since).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries))
    End Sub

    ''' <summary>Alice, Bob and Carol after a closed round 1: bumps 9, 1, 2; points 2, 9, 9; Alice a
    ''' rainbow and two bullies, Bob a black.</summary>
    Public Function ScoredGame() As Form1
        Dim main = StartGame("Alice", "Bob", "Carol")
        PlayRound(main, "Alice", {9, 2, 1, 0, 2}, "Bob", {1, 9, 0, 1, 0}, "Carol", {2, 9, 0, 0, 0})
        Return main
    End Function
End Module
