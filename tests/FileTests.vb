''' <summary>Job 13, Import Text, and job 14, Append Output, through the file dialog.</summary>
Public Class FileTests

    <Fact>
    Public Sub ImportStacksOrReplacesWithTheChosenFile()
        Using form As frmMain = StartForm()
            Dim chosen As String = IO.Path.Combine(Environment.CurrentDirectory, "in.txt")
            IO.File.WriteAllText(chosen, "imported")
            form.txtOutput.Text = "old"
            ' Cancelling the dialog must leave the output as it was.
            Answering(Sub() form.btnLoad.PerformClick(), Clicking("Cancel"))
            Assert.Equal("old", form.txtOutput.Text)
            ' In the default Stack mode the file's text goes after "old"; after chkStatic switches
            ' to Replace, the same file replaces the output.
            Answering(Sub() form.btnLoad.PerformClick(), Choosing(chosen))
            Assert.Equal("oldimported", form.txtOutput.Text)
            form.chkStatic.PerformClick()
            Answering(Sub() form.btnLoad.PerformClick(), Choosing(chosen))
            Assert.Equal("imported", form.txtOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AppendPutsTwoLineBreaksAndTheOutputAtTheFilesEnd()
        Using form As frmMain = StartForm()
            Dim chosen As String = IO.Path.Combine(Environment.CurrentDirectory, "notes.txt")
            IO.File.WriteAllText(chosen, "first")
            form.txtOutput.Text = "second"
            Answering(Sub() form.btnExport.PerformClick(), Choosing(chosen))
            ' Export appends rather than overwrites: the file keeps "first", then two CRLF breaks,
            ' then the output.
            Assert.Equal("first" & vbCrLf & vbCrLf & "second", IO.File.ReadAllText(chosen))
        End Using
    End Sub

End Class
