''' <summary>Jobs 6, 7 and 8: the Hex Code, Password and WTF?! presets.</summary>
Public Class PresetTests

    ''' <summary>With text already there, Replace gives the preset's pattern once, then Stack adds it again.</summary>
    Private Shared Sub AssertReplacesThenStacks(ByVal preset As Func(Of frmMain, Button), ByVal pattern As String)
        Using form As frmMain = StartForm()
            form.txtOutput.Text = "old"
            ' Replace is chosen, so "old" must vanish; the anchored pattern allows exactly one
            ' copy of the preset.
            form.chkStatic.PerformClick()
            preset(form).PerformClick()
            Assert.Matches("^" & pattern & "$", form.txtOutput.Text)
            ' Back in Stack mode, a second click must add a second copy right after the first,
            ' which the {2} group checks.
            form.chkContinuous.PerformClick()
            preset(form).PerformClick()
            Assert.Matches("^(" & pattern & "){2}$", form.txtOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HexCodeMakesThreeDashThree()
        AssertReplacesThenStacks(Function(form) form.btnHex, "[A-Za-z0-9]{3}-[A-Za-z0-9]{3}")
    End Sub

    <Fact>
    Public Sub PasswordMakesFourDigitLetterPairs()
        AssertReplacesThenStacks(Function(form) form.btnPass, "([0-9][A-Za-z]){4}")
    End Sub

    <Fact>
    Public Sub WtfMakesNineThousandOfEveryKindInUppercase()
        Using form As frmMain = StartForm()
            ' WTF must check all three kinds and Uppercase and set the output box's casing itself,
            ' whatever the state was before.
            form.btnWTF.PerformClick()
            Assert.True(form.chkLetters.Checked And form.chkNumbers.Checked And form.chkSymbols.Checked)
            Assert.True(form.chkUp.Checked)
            Assert.Equal(CharacterCasing.Upper, form.txtOutput.CharacterCasing)
            ' WTF makes 9000 characters.
            Assert.Equal(9000, form.txtOutput.Text.Length)
        End Using
    End Sub

End Class
