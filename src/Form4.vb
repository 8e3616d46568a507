''' <summary>
''' Macro Settings: one text box per macro button. Each line of a macro is spoken by its button.
''' </summary>
Public Class Form4

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnSaveMacros.Select()
        TextBoxMacro1.Text = My.Settings.MacroOne
        TextBoxMacro2.Text = My.Settings.MacroTwo
        TextBoxMacro3.Text = My.Settings.MacroThree
        TextBoxMacro4.Text = My.Settings.MacroFour
        TextBoxMacro5.Text = My.Settings.MacroFive
        TextBoxMacro6.Text = My.Settings.MacroSix
        TextBoxMacro7.Text = My.Settings.MacroSeven
        TextBoxMacro8.Text = My.Settings.MacroEight
        TextBoxMacro9.Text = My.Settings.MacroNine
    End Sub

    Private Sub btnSaveMacros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveMacros.Click
        My.Settings.MacroOne = TextBoxMacro1.Text
        My.Settings.MacroTwo = TextBoxMacro2.Text
        My.Settings.MacroThree = TextBoxMacro3.Text
        My.Settings.MacroFour = TextBoxMacro4.Text
        My.Settings.MacroFive = TextBoxMacro5.Text
        My.Settings.MacroSix = TextBoxMacro6.Text
        My.Settings.MacroSeven = TextBoxMacro7.Text
        My.Settings.MacroEight = TextBoxMacro8.Text
        My.Settings.MacroNine = TextBoxMacro9.Text
        My.Settings.Save()
        Form1.SetMacroToolTips()
        Me.Close()
    End Sub

    ' Cancel closes without storing anything.
    Private Sub btnCancelMacros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelMacros.Click
        Me.Close()
    End Sub

End Class
