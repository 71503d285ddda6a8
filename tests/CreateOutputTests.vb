''' <summary>Job 2, Create Output, and job 3, the three Include boxes it reads.</summary>
Public Class CreateOutputTests

    <Fact>
    Public Sub ReplaceMakesExactlyThatManyOfTheCheckedKind()
        Using form As frmMain = StartForm()
            form.txtOutput.Text = "old"
            form.chkStatic.PerformClick()
            form.txtCharNum.Text = "12"
            form.btnCreate.PerformClick()
            Assert.Equal(12, form.txtOutput.Text.Length)
            Assert.True(form.txtOutput.Text.All(AddressOf Char.IsLetter), form.txtOutput.Text)

            form.chkNumbers.Checked = True
            form.chkLetters.Checked = False
            form.btnCreate.PerformClick()
            Assert.Equal(12, form.txtOutput.Text.Length)
            Assert.True(form.txtOutput.Text.All(AddressOf Char.IsDigit), form.txtOutput.Text)
        End Using
    End Sub

End Class
