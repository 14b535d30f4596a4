' Drives the real Main form as a user would: text in txtBox, then a click on a button.
Public Class MainTests

    ''' <summary>
    ''' Shows the form before filling txtBox, so the text arrives the way typed input would; each
    ''' caller disposes the returned form through Using.
    ''' </summary>
    Private Function Shown(ByVal text As String) As Main
        Dim Form As New Main
        Form.Show()
        Form.txtBox.Text = text
        Return Form
    End Function

    <Fact>
    Public Sub ToDenaryConvertsBinaryAndDisablesItsButton()
        Using Form As Main = Shown("101")
            Form.btnNum.PerformClick()
            ' "101" reads as 4 + 0 + 1, giving "5".
            Assert.Equal("5", Form.txtBox.Text)
            Assert.Equal("", Form.lblMsg.Text)
            Assert.False(Form.btnNum.Enabled)
            Assert.True(Form.btnBin.Enabled)
        End Using
    End Sub

    <Theory>
    <InlineData("102")>
    <InlineData("abc")>
    Public Sub ToDenaryRejectsWhatIsNotBinary(ByVal text As String)
        Using Form As Main = Shown(text)
            Form.btnNum.PerformClick()
            ' Input that is not binary empties the box rather than keeping it.
            Assert.Equal("", Form.txtBox.Text)
            Assert.Equal("This is not binary", Form.lblMsg.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ToBinaryConvertsDenaryAndDisablesItsButton()
        Using Form As Main = Shown("5")
            Form.btnBin.PerformClick()
            ' 5 is 4 + 1, so the binary shown is "101".
            Assert.Equal("101", Form.txtBox.Text)
            Assert.False(Form.btnBin.Enabled)
            Assert.True(Form.btnNum.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' 65536 is one past 65535, the largest 16-bit value; out-of-range input keeps its text, while
    ''' non-numeric input is wiped.
    ''' </summary>
    <Theory>
    <InlineData("65536", "65536", "This program can only handle up to 16bits")>
    <InlineData("-5", "-5", "This program can only handle up to 16bits")>
    <InlineData("abc", "", "This is not a denary number")>
    Public Sub ToBinaryRejectsWhatItCannotConvert(ByVal text As String, ByVal kept As String, ByVal message As String)
        Using Form As Main = Shown(text)
            Form.btnBin.PerformClick()
            Assert.Equal(kept, Form.txtBox.Text)
            Assert.Equal(message, Form.lblMsg.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TypingClearsTheMessageAndEnablesBothButtons()
        Using Form As Main = Shown("2")
            ' "2" is not binary, yet the button still ends disabled, so editing the text is what
            ' re-enables it.
            Form.btnNum.PerformClick()
            Assert.False(Form.btnNum.Enabled)
            Form.txtBox.Text = "1"
            Assert.Equal("", Form.lblMsg.Text)
            Assert.True(Form.btnNum.Enabled)
            Assert.True(Form.btnBin.Enabled)
        End Using
    End Sub
End Class
