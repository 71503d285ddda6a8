''' <summary>Job 12, Save Output, in each of its three styles, and the numbering of the files it writes.</summary>
Public Class SaveOutputTests

    Private Shared Sub Save(ByVal form As frmMain)
        ' Any message box that the save opens is closed by Answering, so the test does not wait on
        ' it.
        Answering(Sub() form.btnSave.PerformClick())
    End Sub

    Private Shared Function Saved(ByVal name As String) As String
        ' The path is relative, so saves land in this folder under the test's fresh working
        ' folder.
        Return IO.File.ReadAllText(IO.Path.Combine("Ultra Randomizer Files", name))
    End Function

    <Fact>
    Public Sub DoNotSaveStyleWritesThePlainText()
        Using form As frmMain = StartForm()
            form.txtOutput.Text = "Hello World"
            Save(form)
            ' The first plain save in a fresh folder takes number 1.
            Assert.Equal("Hello World", Saved("output1.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub HtmlFileWritesTheSampleStyleAsTags()
        Using form As frmMain = StartForm()
            form.txtOutput.Text = "Hello World"
            form.chkHTML.PerformClick()
            Save(form)
            Dim nl As String = Environment.NewLine
            ' The HTML file style gets an .html name and writes the sample's default white back,
            ' black text and font as tags, with Environment.NewLine breaks.
            Assert.Equal("<html><body bgcolor=White><font color=Black face=""" & form.txtSample.Font.FontFamily.Name & """><p>" & nl &
                         "Hello World</body></html>" & nl, Saved("output1.html"))
        End Using
    End Sub

    <Fact>
    Public Sub TextWithHtmlTagsWritesTheSampleStyleAsTags()
        Using form As frmMain = StartForm()
            form.txtOutput.Text = "Hello World"
            ' 18, 52, 86 are 12, 34, 56 in hex, so the background must be written as #123456, and
            ' the bold font must add a strong tag.
            form.txtSample.BackColor = Color.FromArgb(18, 52, 86)
            form.txtSample.Font = New Font(form.txtSample.Font, Drawing.FontStyle.Bold)
            form.chkTags.PerformClick()
            Save(form)
            ' This style keeps the .txt name and, unlike the HTML file, writes no line breaks.
            Assert.Equal("<html><body bgcolor=#123456><font color=Black face=""" & form.txtSample.Font.FontFamily.Name & """><p><strong>" &
                         "Hello World</body></html>", Saved("output1.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub PlainSavesTakeTheFirstFreeTextName()
        Using form As frmMain = StartForm()
            form.txtOutput.Text = "Hello World"
            form.chkHTML.PerformClick()
            Save(form)
            ' The earlier output1.html does not use up a text number, so this plain save still
            ' gets output1.txt.
            form.chkNoStyle.PerformClick()
            Save(form)
            Assert.Equal("Hello World", Saved("output1.txt"))

            ' An existing output2.txt must be skipped, not overwritten, so the next save goes to
            ' output3.txt.
            IO.File.WriteAllText(IO.Path.Combine("Ultra Randomizer Files", "output2.txt"), "earlier")
            Save(form)
            Assert.Equal("earlier", Saved("output2.txt"))
            Assert.Equal("Hello World", Saved("output3.txt"))
        End Using
    End Sub

End Class
