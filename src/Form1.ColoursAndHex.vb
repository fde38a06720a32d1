' Sets each status label's back colour from its gc colour field, and formats an Integer as
' eight-digit upper-case hex with leading zeros.
Partial Class Form1

    Private Sub changeColour()


        _lblU_0.BackColor = gcL1    'change colour of labels
        _lblU_1.BackColor = gcL2
        _lblU_2.BackColor = gcL3
        ' The P colours run in reverse, so gcP1 goes to _lblU_5 and gcP3 to _lblU_3.
        _lblU_5.BackColor = gcP1
        _lblU_4.BackColor = gcP2
        _lblU_3.BackColor = gcP3
        _lblA_0.BackColor = gcC1
        _lblA_1.BackColor = gcC2
        _lblA_2.BackColor = gcC3
        _lblFreq_0.BackColor = gcF
        _lblKW_0.BackColor = gcW

    End Sub
    Private Sub StopFlash()
    End Sub
    Private Sub StartFlash()
    End Sub

    Private Sub ClearFlash()
    End Sub

    Public Function Hex8(ByRef plngValue As Integer) As String
        Dim strHex As String
        Dim intLen As Integer
        Dim intReq As Integer
        Dim strFin As String

        ' Hex drops leading zeros, while a negative Integer already yields all eight digits, so
        ' only non-negative values get padded.
        strHex = Hex(plngValue)
        intLen = Len(strHex)

        If intLen < 8 Then
            'padding needed
            intReq = 8 - intLen
            ' For 255, Hex gives FF, so six zeros are added to make 000000FF.
            strFin = New String("0"c, intReq) + strHex  'pad with zeros
        Else
            'no padding needed
            strFin = strHex
        End If
        Hex8 = strFin
    End Function

End Class
