''' <summary>
''' Converts the number typed in txtBox between binary and denary, writing the result back into the
''' same box. Each button click first passes the text through CheckNum, then calls ToNum or
''' ToBinary, which report bad input in lblMsg. A clicked button stays disabled until the text
''' changes to something non-empty.
''' </summary>
Public Class Main

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Loads
        txtBox.Focus()
    End Sub

    ''' <summary>
    ''' Returns True, after clearing the box, when the text is not numeric. IsNumeric accepts signs
    ''' and decimal points, so the converters still check the input themselves.
    ''' </summary>
    Private Function CheckNum()
        Dim Status As Boolean = False

        If Not IsNumeric(txtBox.Text) Then
            txtBox.Clear()
            txtBox.Focus()
            Status = True
        End If

        Return Status
    End Function

    Private Sub ToNum()
        Try
            Dim Denary As Integer
            Dim Text As String = txtBox.Text
            Dim Length As Integer = Len(Text)
            Dim Counter As Integer
            Dim Exponent As Integer
            Dim Digit As Integer


            ' Reads digits left to right, each weighted by 2 raised to the count of digits after
            ' it: for 101 the weights are 4, 2, 1, giving 5.
            Do Until Length = 0
                Length -= 1
                Exponent = 2 ^ Length
                ' A sign or decimal point fails the conversion to Integer and reaches the Catch.
                Digit = Mid(Text, 1 + Counter, 1)

                If Digit <> 0 And Digit <> 1 Then
                    txtBox.Clear()
                    txtBox.Focus()
                    lblMsg.Text = "This is not binary"
                    Exit Sub
                End If

                Denary += (Digit * Exponent)
                Counter += 1
            Loop

            txtBox.Text = Denary

        Catch
            txtBox.Clear()
            txtBox.Focus()
            lblMsg.Text = "This is not binary"
        End Try 'Error

    End Sub

    Private Sub ToBinary()
        Dim n As Long = 16
        Dim Denary As Long
        Dim Binary As Long

        Try
            Denary = CLng(txtBox.Text)
            ' CLng rounds, so comparing with the Double value rejects fractions such as 2.5.
            If Denary <> CDbl(txtBox.Text) Then Throw New InvalidCastException
        Catch
            txtBox.Clear()
            txtBox.Focus()
            lblMsg.Text = "This is not a denary number"
            Exit Sub
        End Try 'Error

        ' 0 to 2 ^ 16 - 1 = 65535 are the values accepted.
        If Not Denary > (2 ^ n) - 1 And Not Denary < 0 Then
            ' Subtracts each power of two that fits, highest first, and adds the matching power of
            ' ten so the Long reads as binary digits: 5 gives 100, then 101.
            Do Until Denary = 0 Or n = -1
                If Denary >= 2 ^ n Then
                    Binary += 10 ^ n
                    Denary = Denary - (2 ^ n)
                End If
                n -= 1
            Loop
            txtBox.Focus()
            txtBox.Text = Binary
        Else
            lblMsg.Text = "This program can only handle up to 16bits"
            Exit Sub
        End If

    End Sub

    Private Sub btnNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNum.Click
        'On Click
        If CheckNum() = False Then
            ToNum()
        Else
            lblMsg.Text = "This is not binary"
        End If

        ' Set after ToNum writes its result, because that write raises TextChanged, which
        ' re-enables both buttons.
        btnNum.Enabled = False
    End Sub

    Private Sub btnBin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBin.Click
        If CheckNum() = False Then
            ToBinary()
            btnBin.Enabled = False
        Else
            lblMsg.Text = "This is not a denary number"
        End If

    End Sub

    Private Sub txtBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBox.TextChanged
        ' An error clears the box, so the empty text keeps the message and the disabled buttons.
        If Len(txtBox.Text) <> 0 Then
            lblMsg.Text = ""
            btnBin.Enabled = True
            btnNum.Enabled = True
        End If
    End Sub
    
End Class
