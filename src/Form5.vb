''' <summary>
''' Runs a jackpot panel that reads the newest token-receipt line from text returned by DapiGetText,
''' records the donor and amount, and passes spoken announcements to DapiSpeak. The donor list and
''' window position are restored from My.Settings on load. Each add or remove writes the list and
''' the running total back to settings right away. The usual sequence is Get Tokens, which fills the
''' name and amount and moves focus to Add, then Add, which updates the total and moves focus back
''' to Get Tokens.
''' </summary>
Public Class Form5

#Region "Form"

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.JPWindowPosition
        ' The donor list is taken from saved settings here, so names added in earlier sessions are
        ' kept.
        listDonators = My.Settings.JackpotDonators
    End Sub

    Private Sub Form5_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        'Save the last position of form window
        My.Settings.JPWindowPosition = Me.Location
        My.Settings.Save()
    End Sub

#End Region

    Private Sub btnGetTokens_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGetTokens.MouseClick
        Dim str As String
        Dim intPos As Integer
        Dim arrPayment As String()
        Dim Amount As String
        Dim AvieName As String

        ' The buffer is 32678 NUL characters, and its length is passed with it so DapiGetText
        ' knows how much room it may fill.
        Dim SearchLineData As Object = New String(Chr(0), 32678)
        RichTextBoxJackpot.Text = DapiGetText(SearchLineData, Len(SearchLineData), 5000)

        'search for "You've received" text
        For cnt As Integer = RichTextBoxJackpot.Lines.Length - 1 To 0 Step -1
            str = RichTextBoxJackpot.Lines(cnt)
            intPos = str.IndexOf("<system>: You've received")
            If intPos <> -1 Then
                'get the latest donated amount
                str = str.Substring(intPos).Trim(CChar("."))
                arrPayment = str.Split(CChar(" "))
                ' The line is read from the marker on, so index 3 is the amount. Words from index 6
                ' onward form the avatar name.
                Amount = arrPayment(3)
                ' CInt raises an exception if the fourth word is not a whole number, and a line
                ' shorter than seven words fails at the name index below.
                NumericUpDownAmountDonated.Value = CInt(Amount)

                'get the AvieName
                AvieName = arrPayment(6)
                ' Only one of these three pieces is non-empty, and it is chosen by word count. For
                ' "<system>: You've received 25 tokens from Red Fox." there are 8 words, which
                ' gives "Red Fox". A name longer than four words keeps only its first word.
                Dim strArrayLength7 As String = If(arrPayment.Length = 8, " " + arrPayment(7), "")
                Dim strArrayLength8 As String = If(arrPayment.Length = 9, " " + arrPayment(7) + " " + arrPayment(8), "")
                Dim strArrayLength9 As String = If(arrPayment.Length = 10, " " + arrPayment(7) + " " + arrPayment(8) + " " + arrPayment(9), "")
                AvieName = AvieName + strArrayLength7 + strArrayLength8 + strArrayLength9
                TextBoxAvieName.Text = AvieName
                Exit For
            End If
        Next

        'After the Tokens are read, move the focus to btnAddToJackpot 
        btnAddToJackpot.Select()

    End Sub

    ''' <summary>
    ''' The names are announced one by one, with a pause of the saved TalkDelay after each.
    ''' </summary>
    Public Sub JackpotNames(ByVal listDonators As ArrayList)

        TalkDelay = My.Settings.TalkDelay

        ' Whether the list is empty is judged from the saved setting, not from the argument that
        ' is then spoken.
        If My.Settings.JackpotDonators.Count = 0 Then
            Dim strNoDonators As String = "No Player has Donated to Jackpot"
            DapiSpeak(strNoDonators, 5000)
            Delay(TalkDelay)
        Else
            Dim strList As String = "The Jackpot Donators are... "
            DapiSpeak(strList, 5000)
            Delay(TalkDelay)

            ' ArrayList.Sort sorts the passed list in place, so the caller's list stays
            ' alphabetical afterwards.
            listDonators.Sort()

            Dim truename As Object
            For Each truename In listDonators
                Dim strAvieName As String
                strAvieName = CType(truename, String)
                DapiSpeak(strAvieName, 5000)
                Delay(TalkDelay)
            Next truename

            Dim strEndOfList As String = "* End of List *"
            DapiSpeak(strEndOfList, 5000)
        End If
    End Sub

    Private Sub btnAddToJackpot_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAddToJackpot.MouseClick
        ' A blank name defaults to "Host", so the announcement and the list always have a name.
        If TextBoxAvieName.Text = "" Then
            TextBoxAvieName.Text = "Host"
        End If

        ' Select Case takes the first matching branch, so "Is < 1" only receives values not caught
        ' earlier. For example, -3 or a fraction such as 0.5 lands there, and 0 only clears the
        ' name.
        Select Case NumericUpDownAmountDonated.Value
            Case Is > 1
                Dim msg1 As String = TextBoxAvieName.Text + " donates " + CStr(NumericUpDownAmountDonated.Value) + " tokens to the Jackpot."
                DapiSpeak(msg1, 5000)
                Delay(0.5)
                ' A donor is added once per donation, so repeat donors appear more than once.
                listDonators.Add(TextBoxAvieName.Text)
                My.Settings.JackpotDonators = listDonators
                My.Settings.Save()
                TextBoxTotalJackpotAmount.Text = CStr(CInt(TextBoxTotalJackpotAmount.Text) + NumericUpDownAmountDonated.Value)
            Case 1
                Dim msg1 As String = TextBoxAvieName.Text + " donates " + CStr(NumericUpDownAmountDonated.Value) + " token to the Jackpot."
                DapiSpeak(msg1, 5000)
                Delay(0.5)
                listDonators.Add(TextBoxAvieName.Text)
                My.Settings.JackpotDonators = listDonators
                My.Settings.Save()
                TextBoxTotalJackpotAmount.Text = CStr(CInt(TextBoxTotalJackpotAmount.Text) + NumericUpDownAmountDonated.Value)
            Case -1
                Dim msg1 As String = TextBoxAvieName.Text + " removes " + CStr(NumericUpDownAmountDonated.Value) + " token from the Jackpot."
                DapiSpeak(msg1, 5000)
                Delay(0.5)
                ' ArrayList.Remove drops only the first matching name and does nothing if the name
                ' is absent.
                listDonators.Remove(TextBoxAvieName.Text)
                My.Settings.JackpotDonators = listDonators
                My.Settings.Save()
                ' The signed value is added, so a total of 10 with an amount of -3 becomes 7.
                TextBoxTotalJackpotAmount.Text = CStr(CInt(TextBoxTotalJackpotAmount.Text) + NumericUpDownAmountDonated.Value)
            Case 0
                TextBoxAvieName.Text = ""
            Case Is < 1
                Dim msg1 As String = TextBoxAvieName.Text + " removes " + CStr(NumericUpDownAmountDonated.Value) + " tokens from the Jackpot."
                DapiSpeak(msg1, 5000)
                Delay(0.5)
                listDonators.Remove(TextBoxAvieName.Text)
                My.Settings.JackpotDonators = listDonators
                My.Settings.Save()
                TextBoxTotalJackpotAmount.Text = CStr(CInt(TextBoxTotalJackpotAmount.Text) + NumericUpDownAmountDonated.Value)
        End Select

        ' The text is compared numerically with the integers to pick singular or plural wording. A
        ' total of "0" falls to "Is < 1" and is spoken as "0 tokens". This block also runs when
        ' the amount was 0, so the unchanged total is still announced.
        Select Case TextBoxTotalJackpotAmount.Text
            Case Is > 1
                Dim msg1 As String = "Jackpot is now " + TextBoxTotalJackpotAmount.Text + " tokens."
                DapiSpeak(msg1, 5000)
                ' Every branch resets the inputs and returns focus to Get Tokens for the next
                ' receipt.
                NumericUpDownAmountDonated.Value = 0
                TextBoxAvieName.Text = ""
                btnGetTokens.Select()
                ' CInt requires the total box to hold a whole number, or this line raises an
                ' exception.
                My.Settings.JackpotTotal = CInt(TextBoxTotalJackpotAmount.Text)
                My.Settings.Save()
            Case 1
                Dim msg1 As String = "Jackpot is now " + TextBoxTotalJackpotAmount.Text + " token."
                DapiSpeak(msg1, 5000)
                NumericUpDownAmountDonated.Value = 0
                TextBoxAvieName.Text = ""
                btnGetTokens.Select()
                My.Settings.JackpotTotal = CInt(TextBoxTotalJackpotAmount.Text)
                My.Settings.Save()
            Case -1
                Dim msg1 As String = "Jackpot is now " + TextBoxTotalJackpotAmount.Text + " token."
                DapiSpeak(msg1, 5000)
                NumericUpDownAmountDonated.Value = 0
                TextBoxAvieName.Text = ""
                btnGetTokens.Select()
                My.Settings.JackpotTotal = CInt(TextBoxTotalJackpotAmount.Text)
                My.Settings.Save()
            Case Is < 1
                Dim msg1 As String = "Jackpot is now " + TextBoxTotalJackpotAmount.Text + " tokens."
                DapiSpeak(msg1, 5000)
                NumericUpDownAmountDonated.Value = 0
                TextBoxAvieName.Text = ""
                btnGetTokens.Select()
                My.Settings.JackpotTotal = CInt(TextBoxTotalJackpotAmount.Text)
                My.Settings.Save()
        End Select
    End Sub

    Private Sub btnSayTotalJackpotAmount_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSayTotalJackpotAmount.MouseClick
        ' This uses the same singular and plural choice as the Add handler. It also saves the
        ' displayed total, so a total edited by hand is persisted.
        Select Case TextBoxTotalJackpotAmount.Text
            Case Is > 1
                Dim msg1 As String = "Total Jackpot Amount is " + TextBoxTotalJackpotAmount.Text + " tokens."
                DapiSpeak(msg1, 5000)
                My.Settings.JackpotTotal = CInt(TextBoxTotalJackpotAmount.Text)
                My.Settings.Save()
            Case 1
                Dim msg1 As String = "Total Jackpot Amount is " + TextBoxTotalJackpotAmount.Text + " token."
                DapiSpeak(msg1, 5000)
                My.Settings.JackpotTotal = CInt(TextBoxTotalJackpotAmount.Text)
                My.Settings.Save()
            Case -1
                Dim msg1 As String = "Total Jackpot Amount is " + TextBoxTotalJackpotAmount.Text + " token."
                DapiSpeak(msg1, 5000)
                My.Settings.JackpotTotal = CInt(TextBoxTotalJackpotAmount.Text)
                My.Settings.Save()
            Case Is < 1
                Dim msg1 As String = "Total Jackpot Amount is " + TextBoxTotalJackpotAmount.Text + " tokens."
                DapiSpeak(msg1, 5000)
                My.Settings.JackpotTotal = CInt(TextBoxTotalJackpotAmount.Text)
                My.Settings.Save()
        End Select
    End Sub

    Private Sub btnListDonators_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnListDonators.MouseClick
        ' The form's current list is passed, so the spoken names include additions made since the
        ' form loaded.
        JackpotNames(listDonators)
    End Sub

    Private Sub btnExitJackpot_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExitJackpot.MouseClick
        ' Closing raises FormClosing, which saves the window position.
        Me.Close()
    End Sub

End Class
