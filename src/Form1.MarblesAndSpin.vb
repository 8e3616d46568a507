Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the five slots with random marbles, 0 to 8, one per slot.
    ''' </summary>
    Private Sub GetMarblePositions(ByVal intPosition() As Integer)
        intNum1 = GenerateRandom.Next(0, 9)
        intNum2 = GenerateRandom.Next(0, 9)
        intNum3 = GenerateRandom.Next(0, 9)
        intNum4 = GenerateRandom.Next(0, 9)
        intNum5 = GenerateRandom.Next(0, 9)
        intPosition(0) = intNum1
        intPosition(1) = intNum2
        intPosition(2) = intNum3
        intPosition(3) = intNum4
        intPosition(4) = intNum5
    End Sub

    ''' <summary>
    ''' The marble image for 0 to 8, in the order the Shared properties are declared; Nothing for
    ''' any other number.
    ''' </summary>
    Private Function GetMarbleImage(ByVal intMarble As Integer) As Image
        Select Case intMarble
            Case 0 : Return redMarble
            Case 1 : Return yellowMarble
            Case 2 : Return greenMarble
            Case 3 : Return blueMarble
            Case 4 : Return purpleMarble
            Case 5 : Return orangeMarble
            Case 6 : Return blackMarble
            Case 7 : Return rainbowMarble
            Case 8 : Return bully
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Mixes each byte with a key that moves on with its position; mixing twice gives the bytes back.
    ''' </summary>
    Private Shared Sub MixSpin(ByVal bytes As Byte())
        For i As Integer = 0 To bytes.Length - 1
            bytes(i) = bytes(i) Xor CByte((i * 37 + 91) And &HFF)
        Next
    End Sub

    ''' <summary>
    ''' Encodes a spin, a reply or a saved line as one line of Base64 text, which holds no "|" and
    ''' no line break, made from its UTF-8 bytes mixed by MixSpin.
    ''' </summary>
    Public Shared Function EncryptSpin(ByVal strText As String) As String
        Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(strText)
        MixSpin(bytes)
        Return Convert.ToBase64String(bytes)
    End Function

    ''' <summary>
    ''' Reverses EncryptSpin. Text that is not such an encoding gives "".
    ''' </summary>
    Public Shared Function DecryptSpin(ByVal strText As String) As String
        Try
            Dim bytes As Byte() = Convert.FromBase64String(strText)
            MixSpin(bytes)
            Return New System.Text.UTF8Encoding(False, True).GetString(bytes)
        Catch ex As Exception
            Return ""
        End Try
    End Function

End Class
