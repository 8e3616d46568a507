' A small dialog form whose button closes it and whose link handler opens a web address outside
' the application.
Option Strict On
Option Infer On
Public Class Form2

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Process.Start hands the address to the shell, which opens it with the system's default
        ' web handler.
        System.Diagnostics.Process.Start("http://metroworlds.com")
    End Sub

    Private Sub Form2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
