''' <summary>Job 2, Create Output; job 3, the three Include boxes it reads; job 4, the chance sliders.</summary>
Public Class CreateOutputTests

    <Fact>
    Public Sub ReplaceMakesExactlyThatManyOfTheCheckedKind()
        Using form As frmMain = StartForm()
            form.txtOutput.Text = "old"
            ' chkStatic switches to Replace, so "old" must be gone and the length must be exactly
            ' 12, not 15.
            form.chkStatic.PerformClick()
            form.txtCharNum.Text = "12"
            form.btnCreate.PerformClick()
            Assert.Equal(12, form.txtOutput.Text.Length)
            ' Only Letters is checked at start, so every character must be a letter; the text is
            ' passed as the failure message to show what was made.
            Assert.True(form.txtOutput.Text.All(AddressOf Char.IsLetter), form.txtOutput.Text)

            ' Numbers is checked before Letters is cleared, so at least one kind stays checked
            ' throughout.
            form.chkNumbers.Checked = True
            form.chkLetters.Checked = False
            form.btnCreate.PerformClick()
            Assert.Equal(12, form.txtOutput.Text.Length)
            Assert.True(form.txtOutput.Text.All(AddressOf Char.IsDigit), form.txtOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StackAppendsAndEnterCreatesToo()
        Using form As frmMain = StartForm()
            form.txtCharNum.Text = "5"
            form.btnCreate.PerformClick()
            Dim first As String = form.txtOutput.Text
            ' Stack is the default mode, so Enter, reaching the form through ProcessDialogKey,
            ' adds 5 more after the first 5, giving 10 with the first text as its start.
            Raise(form, "ProcessDialogKey", Keys.Enter)
            Assert.Equal(10, form.txtOutput.Text.Length)
            Assert.StartsWith(first, form.txtOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ACountThatIsNoNumberShowsAMessageAndAddsNothing()
        Using form As frmMain = StartForm()
            form.txtOutput.Text = "kept"
            ' "" and "abc" fail the first-character test; "5x" passes it and fails in the loop.
            For Each count As String In New String() {"", "abc", "5x"}
                form.txtCharNum.Text = count
                ' Each bad count must open exactly one message box, which Answering closes, and
                ' must leave the output unchanged.
                Assert.Equal(1, Answering(Sub() form.btnCreate.PerformClick()))
                Assert.Equal("kept", form.txtOutput.Text)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Checks that the given slider is pinned at its Maximum, the other two are at their Minimum,
    ''' and all three are disabled.
    ''' </summary>
    Private Shared Sub AssertAlone(ByVal form As frmMain, ByVal alone As TrackBar)
        For Each bar As TrackBar In New TrackBar() {form.lcBar, form.ncBar, form.scBar}
            Assert.Equal(If(bar Is alone, bar.Maximum, bar.Minimum), bar.Value)
            Assert.False(bar.Enabled)
        Next
    End Sub

    <Fact>
    Public Sub OneKindAlonePinsTheSlidersAMixFreesThemAndNoneDisablesCreate()
        Using form As frmMain = StartForm()
            ' Letters alone is the starting state.
            AssertAlone(form, form.lcBar)
            form.chkNumbers.Checked = True
            Assert.True(form.lcBar.Enabled And form.ncBar.Enabled And form.scBar.Enabled)
            form.chkLetters.Checked = False
            AssertAlone(form, form.ncBar)
            form.chkSymbols.Checked = True
            Assert.True(form.lcBar.Enabled And form.ncBar.Enabled And form.scBar.Enabled)
            form.chkNumbers.Checked = False
            AssertAlone(form, form.scBar)
            Assert.True(form.btnCreate.Enabled)
            ' Clearing the last kind leaves none checked, which must disable Create; checking
            ' Letters again must enable it.
            form.chkSymbols.Checked = False
            Assert.False(form.btnCreate.Enabled)
            form.chkLetters.Checked = True
            Assert.True(form.btnCreate.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ScrollingASliderShowsItsPlaceAndMovesItsBand()
        Using form As frmMain = StartForm()
            ' Numbers and Symbols join Letters, so the sliders are free; with one kind alone they
            ' would be pinned and disabled.
            form.chkNumbers.Checked = True
            form.chkSymbols.Checked = True
            For Each slider In New Tuple(Of TrackBar, ToolTip, String)() {
                    Tuple.Create(form.lcBar, form.LetterTT, "lh"),
                    Tuple.Create(form.ncBar, form.NumberTT, "nh"),
                    Tuple.Create(form.scBar, form.SymbolTT, "sh")}
                ' Each slider is set 7 steps above its minimum and must then show 25%; OnScroll is
                ' raised by reflection because setting Value alone does not raise Scroll.
                slider.Item1.Value = slider.Item1.Minimum + 7
                Raise(slider.Item1, "OnScroll", EventArgs.Empty)
                Assert.Equal("25%", slider.Item2.GetToolTip(slider.Item1))
                ' The form's private field of the paired name must then hold the slider's value.
                Assert.Equal(slider.Item1.Value, Field(form, slider.Item3))
            Next
        End Using
    End Sub

End Class
