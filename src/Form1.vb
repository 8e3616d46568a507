Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Timers
Imports System.Threading
Imports System.Threading.Timer
Imports System.Threading.Thread
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even when disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TimerCancelESPMail As System.Windows.Forms.Timer
    Friend WithEvents TiebreakerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddPlayerToTiebreakerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Public eachRound As Integer
    Public bumpCard As String
    ''' <summary>
    ''' Settings are read once when the form is constructed; later changes to My.Settings are not
    ''' seen here unless these fields are reassigned.
    ''' </summary>
    Public TalkDelay As Double = My.Settings.TalkDelay
    Public ESPDelay As Double = My.Settings.ESPDelay
    Public PooferSpin As Integer = My.Settings.PooferSpin
    Private GenerateRandom As New Random
    Private intNum1 As Integer
    Private intNum2 As Integer
    Private intNum3 As Integer
    Private intNum4 As Integer
    Private intNum5 As Integer
    Private WorldNotFound As Boolean = False
    Private Const ROWS As Integer = 5
    Private Const COLS As Integer = 5
    ''' <summary>
    ''' VB array bounds are upper indexes, so 5 - 1 gives five slots, 0 to 4, the same count as pic0
    ''' to pic4. The bound is literal, so changing ROWS or COLS does not resize this array.
    ''' </summary>
    Private picMarbles(5 - 1) As PictureBox
    ''' <summary>
    ''' ROWS by COLS cells, indexes 0 to 4 in each dimension, the same count as pic00 to pic44.
    ''' </summary>
    Private picGrid(ROWS - 1, COLS - 1) As PictureBox
    ''' <summary>
    ''' Nothing means no marble is selected.
    ''' </summary>
    Private picMarbleSelected As PictureBox = Nothing

    ''' <summary>
    ''' These fields have no As clause, so they are typed Object and every member call on them binds
    ''' late; a misspelt member fails only at run time.
    ''' </summary>
    Private names = New ArrayList
    Private dpWinners = New ArrayList
    Private rnd As New Random
    Private intRound As Integer = 0
    Private GetHost As String
    Private m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' The default comparer is case-sensitive, so names differing only in case are separate keys.
    ''' Add throws on an existing key, while assigning through the indexer overwrites it.
    ''' </summary>
    Private dicPlayer As New Dictionary(Of String, Integer)
    ''' <summary>
    ''' A Declare with no charset marshals String arguments as ANSI; marked LPStr, they go in only
    ''' and are not copied back after the call. The DLL is loaded on the first call, so a missing
    ''' vzdapi.dll shows up as an exception at that call, not at startup.
    ''' </summary>
    Private Declare Function DapiStart Lib "vzdapi.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal AppName As String) As Boolean
    Private Declare Function DapiStop Lib "vzdapi.dll" () As Integer
    Private Declare Function DapiIsVZThere Lib "vzdapi.dll" () As Boolean
    Private Declare Function DapiGetText Lib "vzdapi.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Buffer As String, ByVal length As Integer, ByVal Timeout As Integer) As String
    Private Declare Function DapiSpeak Lib "vzdapi.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer) As Boolean
    Private Declare Function DapiESP Lib "vzdapi.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal Avatar As String, <MarshalAs(UnmanagedType.LPStr)> ByVal txt As String, ByVal Timeout As Integer) As Boolean

    ''' <summary>
    ''' Standard Win32 message ids. They are UInteger while the SendMessage overloads take Integer
    ''' for the message, so each use converts.
    ''' </summary>
    Private Const WM_GETTEXT As UInteger = &HD
    Private Const WM_GETTEXTLENGTH As UInteger = &HE
    ''' <summary>
    ''' A nonzero wParam draws the button pressed and zero releases it.
    ''' </summary>
    Private Const BM_SETSTATE As UInteger = &HF3
    Private Const WM_LBUTTONUP As UInteger = &H202
    Private Const WM_LBUTTONDOWN As UInteger = &H201

    ''' <summary>
    ''' GetWindow with this value returns the next sibling in Z order, or IntPtr.Zero after the last
    ''' one, which ends a walk over siblings.
    ''' </summary>
    Private Const GW_HWNDNEXT As UInteger = 2

    ''' <summary>
    ''' The A alias fixes ANSI strings, while the Auto SendMessage overloads use Unicode on current
    ''' Windows; window handles pass between them unchanged. Returns IntPtr.Zero when no window
    ''' matches, and Nothing for either argument matches any value.
    ''' </summary>
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    Public Declare Auto Function GetWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal wCmd As UInteger) As IntPtr
    ''' <summary>
    ''' Overloads are picked by argument types; this one and the next differ only in wParam, so an
    ''' Integer wParam selects the one returning Integer.
    ''' </summary>
    Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByRef lParam As IntPtr) As IntPtr
    Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByRef lParam As IntPtr) As Integer
    ''' <summary>
    ''' Used with WM_GETTEXT. The StringBuilder capacity must be at least wParam characters, and
    ''' wParam counts the terminating null, so text of length n from WM_GETTEXTLENGTH needs n + 1.
    ''' </summary>
    Declare Auto Function SendMessage Lib "user32.dll" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wparam As Integer, ByVal lparam As Text.StringBuilder) As IntPtr
    Declare Auto Function SendMessage Lib "user32.dll" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wparam As Integer, ByVal lparam As Integer) As IntPtr
    ''' <summary>
    ''' PostMessage queues the message and returns at once, so the next statement may run before the
    ''' target window handles it. For the mouse messages lParam packs x in the low word and y in the
    ''' high word: x = 10, y = 20 gives &amp;H0014000A, which is 1310730.
    ''' </summary>
    Private Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' InitializeComponent creates the controls; the field initializers above have already run by
    ''' this point, so they cannot refer to any control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
