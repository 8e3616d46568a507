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
    Private WithEvents Answerer As Timer

    ''' <summary>Starts the program on an empty transcript, or with no world client at all.</summary>
    Public Function StartProgram(Optional ByVal world As Boolean = True) As Form1
        Directory.SetCurrentDirectory(System.Windows.Forms.Application.StartupPath)
        MyProject.Forms.Form1 = Nothing
        MyProject.Forms.Form3 = Nothing
        MyProject.Forms.Form5 = Nothing
        MyProject.Forms.Form6 = Nothing
        Answers.Clear()
        Captions.Clear()
        Environment.SetEnvironmentVariable("WORLD_CHAT", ChatFile)
        If world Then File.WriteAllText(ChatFile, "") Else File.Delete(ChatFile)
        MySettings.Default.TalkDelay = 0.1
        MySettings.Default.ESPDelay = 0.1
        If Answerer Is Nothing Then Answerer = New Timer With {.Interval = 50}
        Answerer.Start()
        MyProject.Forms.Form1.Show()
        Application.DoEvents()
        Return MyProject.Forms.Form1
    End Function

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each box As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form).ToList()
            If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                Captions.Add(box.Text)
                box.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.No)
            End If
        Next
    End Sub

    ''' <summary>A left click on an enabled control, as the mouse gives it.</summary>
    Public Sub Click(ByVal target As Control)
        Assert.True(target.Enabled, target.Name & " is disabled")
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(target, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
    End Sub

    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Public Function Chat() As String
        Return File.ReadAllText(ChatFile)
    End Function

    ''' <summary>Appends lines to the transcript, as players and the world do.</summary>
    Public Sub Say(ParamArray lines As String())
        File.AppendAllText(ChatFile, String.Join(vbLf, lines) & vbLf)
    End Sub

    ''' <summary>Waits while the program goes on handling its events.</summary>
    Public Sub Pump(ByVal seconds As Double)
        Bump_Hoster.Module1.Delay(seconds)
    End Sub
End Module
