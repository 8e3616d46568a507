''' <summary>
''' Game state shared by Form1, Form3 and Form5, and the world client calls that Form5 makes.
''' </summary>
Module Module1

    Public numRounds As Integer
    Public TalkDelay As Double
    Public ESPDelay As Double
    Public PooferSpin As Integer
    Public TopNumPlayers As Integer
    Public AutoCountdown As Integer
    Public AutoActive As String
    Public listDonators As New ArrayList

    Public Declare Function DapiGetText Lib "vzdapi.dll" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal Buffer As String, ByVal length As Integer, ByVal Timeout As Integer) As String
    Public Declare Function DapiSpeak Lib "vzdapi.dll" (<Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer) As Boolean

    ''' <summary>
    ''' Waits the given seconds while the window goes on handling its events, so the timers tick
    ''' and the window stays live.
    ''' </summary>
    Public Sub Delay(ByVal seconds As Double)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do While watch.Elapsed.TotalSeconds < seconds
            Application.DoEvents()
            System.Threading.Thread.Sleep(10)
        Loop
    End Sub

End Module
