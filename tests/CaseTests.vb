''' <summary>Job 9, the Uppercase, Lowercase and Anycase options.</summary>
Public Class CaseTests

    ''' <summary>
    ''' Each click's effect is read from the output box's own CharacterCasing right after the click,
    ''' so the box must change with the option, not just the radio button.
    ''' </summary>
    <Fact>
    Public Sub CasingFollowsTheOptionFromEveryOtherOption()
        Using form As frmMain = StartForm()
            ' Anycase, Uppercase, Lowercase, Anycase, Lowercase, Uppercase, Anycase: each option is
            ' reached from each of the other two.
            Dim steps = New List(Of Tuple(Of RadioButton, CharacterCasing)) From {
                Tuple.Create(form.chkUp, CharacterCasing.Upper), Tuple.Create(form.chkLow, CharacterCasing.Lower),
                Tuple.Create(form.chkAny, CharacterCasing.Normal), Tuple.Create(form.chkLow, CharacterCasing.Lower),
                Tuple.Create(form.chkUp, CharacterCasing.Upper), Tuple.Create(form.chkAny, CharacterCasing.Normal)}
            For Each pick In steps
                pick.Item1.PerformClick()
                Assert.Equal(pick.Item2, form.txtOutput.CharacterCasing)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AnycaseGivesLettersOfBothCases()
        Using form As frmMain = StartForm()
            ' Letters is the only kind checked at start, so all 200 characters are letters.
            form.txtCharNum.Text = "200"
            form.btnCreate.PerformClick()
            Assert.Equal(200, form.txtOutput.Text.Length)
            ' With 200 letters drawn, at least one upper-case and one lower-case letter are
            ' expected.
            Assert.Contains(form.txtOutput.Text, AddressOf Char.IsUpper)
            Assert.Contains(form.txtOutput.Text, AddressOf Char.IsLower)
        End Using
    End Sub

End Class
