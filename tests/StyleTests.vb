''' <summary>Job 10, Clear Output, and job 11, the style controls and Apply Style.</summary>
Public Class StyleTests

    <Fact>
    Public Sub ClearEmptiesTheOutputAndResetsItsStyle()
        Using form As frmMain = StartForm()
            form.txtOutput.Text = "text"
            form.txtOutput.BackColor = Color.Teal
            form.txtOutput.ForeColor = Color.Red
            form.txtOutput.Font = New Font("Liberation Serif", 14)
            form.txtOutput.TextAlign = HorizontalAlignment.Center
            ' Clear must empty the text and undo all four style changes: white back, black text,
            ' the default font and left alignment.
            form.btnClear.PerformClick()
            Assert.Equal("", form.txtOutput.Text)
            Assert.Equal(Color.White, form.txtOutput.BackColor)
            Assert.Equal(Color.Black, form.txtOutput.ForeColor)
            Assert.Equal(Control.DefaultFont, form.txtOutput.Font)
            Assert.Equal(HorizontalAlignment.Left, form.txtOutput.TextAlign)
        End Using
    End Sub

    <Fact>
    Public Sub DialogChoicesLandOnTheSampleAndApplyCopiesThem()
        Using form As frmMain = StartForm()
            ' The dialog's values are set before it opens, so clicking OK must copy this font and
            ' color to the sample.
            form.FontStyle.Font = New Font("Liberation Serif", 12, Drawing.FontStyle.Bold)
            form.FontStyle.Color = Color.Red
            Answering(Sub() form.btnFont.PerformClick(), Clicking("OK"))
            Assert.Equal("Liberation Serif", form.txtSample.Font.Name)
            Assert.True(form.txtSample.Font.Bold)
            ' Colors are compared by ToArgb because Color equality also compares names, so a named
            ' color would not equal the same ARGB value without its name.
            Assert.Equal(Color.Red.ToArgb(), form.txtSample.ForeColor.ToArgb())

            form.Cd.Color = Color.Teal
            Answering(Sub() form.btnBGColor.PerformClick(), Clicking("OK"))
            ' A Cancel answer must leave the Teal from the earlier OK answer in place.
            form.Cd.Color = Color.Green
            Answering(Sub() form.btnBGColor.PerformClick(), Clicking("Cancel"))
            Assert.Equal(Color.Teal.ToArgb(), form.txtSample.BackColor.ToArgb())

            form.Alignment.SelectedIndex = form.Alignment.Items.IndexOf("Center")
            ' Picking Center must align the sample at once, before Apply is clicked.
            Assert.Equal(ContentAlignment.MiddleCenter, form.txtSample.TextAlign)
            Assert.True(form.btnApply.Enabled)
            ' Typed text that matches no list entry disables Apply; choosing Right from the list
            ' enables it again.
            form.Alignment.Text = "Middle"
            Assert.False(form.btnApply.Enabled)
            form.Alignment.SelectedIndex = form.Alignment.Items.IndexOf("Right")
            Assert.True(form.btnApply.Enabled)

            form.btnApply.PerformClick()
            Assert.Equal(form.txtSample.BackColor, form.txtOutput.BackColor)
            Assert.Equal(form.txtSample.ForeColor, form.txtOutput.ForeColor)
            Assert.Equal(form.txtSample.Font, form.txtOutput.Font)
            ' The sample uses ContentAlignment and the output box uses HorizontalAlignment, so
            ' Apply must map the sample's Right to the box's Right.
            Assert.Equal(HorizontalAlignment.Right, form.txtOutput.TextAlign)
        End Using
    End Sub

End Class
