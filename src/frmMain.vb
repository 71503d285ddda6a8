''' <summary>
''' Generates random strings of letters, digits and punctuation into txtOutput, drawing from a
''' cryptographic random source that Rnd turns into a fraction in [0, 1). Checkbox and slider
''' handlers copy the UI state into private flags and band bounds, and btnCreate_Click reads those
''' to decide, draw by draw, which kind of character to append. createChar and createSymbol hand
''' their result back through the shared fields rndChar and rndSym, so each call must be followed by
''' a read before the next call. A preview control, txtSample, collects a font, colors and an
''' alignment; btnApply copies them to txtOutput, and btnSave writes them into saved markup.
''' Continuous mode makes generation and loading append instead of replacing, and frmMain_Load must
''' create the output folder before any save.
''' </summary>
Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Holds the raw text of txtCharNum, not a parsed number. The generation loops compare it with
    ''' an Integer counter, so Visual Basic converts it to a number on every loop test. Because it
    ''' is initialised from the number 0, it starts as the string "0".
    ''' </summary>
    Private CharNum As String = 0
    ''' <summary>
    ''' Letters, Numbers and Symbols mirror the three category checkboxes and are written only by
    ''' their CheckedChanged handlers. The generators read these flags, not the checkboxes.
    ''' </summary>
    Private Letters As Boolean
    Private Numbers As Boolean
    Private Symbols As Boolean
    Private Spaces As Boolean
    ''' <summary>
    ''' When True, generation and loading append to txtOutput instead of clearing it first.
    ''' </summary>
    Private Continuous As Boolean = False
    Private ParaStyle As Boolean = False
    ''' <summary>
    ''' Last number used in an output&lt;n&gt;.txt name this session. btnSave increments it before
    ''' probing, so the first save tries output1.txt. htmlfilecount does the same for .html names,
    ''' independently of this one.
    ''' </summary>
    Private fileCount As Integer
    Private htmlfilecount As Integer
    ''' <summary>
    ''' rndNum is scratch space for createChar and createSymbol, and rndChar and rndSym carry their
    ''' results back to the caller.
    ''' </summary>
    Private rndNum As Integer
    Private rndChar As String
    Private rndSym As String
    ''' <summary>
    ''' True lets createChar produce uppercase as well as lowercase letters. It is kept in step with
    ''' chkAny.
    ''' </summary>
    Private anycase As Boolean = True
    Private htmlfile As Boolean = False
    ''' <summary>
    ''' Band bounds for the 1 to 100 draw in btnCreate_Click, all exclusive: letters fall strictly
    ''' between ll and lh, numbers between nl and nh, and symbols between sl and sh. With these
    ''' defaults the bands are 13-39, 43-69 and 73-99, with 27 values each. The lower bounds never
    ''' change, and the sliders move only the upper ones.
    ''' </summary>
    Private ll As Integer = 12
    Private nl As Integer = 42
    Private sl As Integer = 72
    Private lh As Integer = 40
    Private nh As Integer = 70
    Private sh As Integer = 100
    ''' <summary>
    ''' Shared by all instances of the form; Rnd takes its bytes from here.
    ''' </summary>
    Private Shared ReadOnly rng As New System.Security.Cryptography.RNGCryptoServiceProvider()

    ''' <summary>
    ''' Returns an evenly spread Single in [0, 1). Because it is a member of the form, every
    ''' unqualified Rnd() call in this class uses it rather than the Visual Basic runtime function.
    ''' The largest result, 16777215/16777216, fits exactly in a Single, so the value never reaches
    ''' 1, and Int(n * Rnd()) stays within 0 to n-1 for the multipliers used here (10 to 100).
    ''' </summary>
    Private Function Rnd() As Single
        Dim bytes(3) As Byte
        rng.GetBytes(bytes)
        ' Four bytes become a UInt32, and shifting right by 8 keeps the top 24 bits (0 to
        ' 16777215). For example, bytes 00 00 00 80 read as 0x80000000, shift to 8388608, and
        ' divide to 0.5.
        Return CSng((System.BitConverter.ToUInt32(bytes, 0) >> 8) / 16777216.0)
    End Function


    Private Sub txtCharNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCharNum.TextChanged
        ' Copies the text as typed, including invalid text. Validation happens only when
        ' btnCreate_Click runs.
        CharNum = txtCharNum.Text
    End Sub

    ''' <summary>
    ''' Each category handler does the same three things: it updates its flag, enables btnCreate
    ''' only while at least one category is checked, and sets up the three sliders. The Numbers and
    ''' Symbols handlers repeat this logic, so a change here must be made in all three.
    ''' </summary>
    Private Sub chkLetters_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLetters.CheckedChanged
        If chkLetters.Checked = True Then
            Letters = True
        ElseIf chkLetters.Checked = False Then
            Letters = False
        End If

        If chkLetters.Checked = False And chkNumbers.Checked = False And chkSymbols.Checked = False Then
            btnCreate.Enabled = False
        Else
            btnCreate.Enabled = True
        End If

        ' With exactly one category checked, that category's slider is pinned to Maximum, the
        ' others go to Minimum, and all three are locked. Setting Value in code does not raise the
        ' Scroll event, so lh, nh and sh keep whatever they last held. Output is still limited to
        ' the checked category, because draws that land in an unchecked band are skipped. With two
        ' or three categories checked, the sliders unlock but keep their current positions.
        If chkLetters.Checked = True And chkNumbers.Checked = False And chkSymbols.Checked = False Then
            lcBar.Value = lcBar.Maximum
            lcBar.Enabled = False
            ncBar.Value = ncBar.Minimum
            ncBar.Enabled = False
            scBar.Value = scBar.Minimum
            scBar.Enabled = False
        ElseIf chkLetters.Checked = False And chkNumbers.Checked = True And chkSymbols.Checked = False Then
            lcBar.Value = lcBar.Minimum
            lcBar.Enabled = False
            ncBar.Value = ncBar.Maximum
            ncBar.Enabled = False
            scBar.Value = scBar.Minimum
            scBar.Enabled = False
        ElseIf chkLetters.Checked = False And chkNumbers.Checked = False And chkSymbols.Checked = True Then
            lcBar.Value = lcBar.Minimum
            lcBar.Enabled = False
            ncBar.Value = ncBar.Minimum
            ncBar.Enabled = False
            scBar.Value = scBar.Maximum
            scBar.Enabled = False
        Else
            lcBar.Enabled = True
            ncBar.Enabled = True
            scBar.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same logic as chkLetters_CheckedChanged, updating Numbers instead.
    ''' </summary>
    Private Sub chkNumbers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNumbers.CheckedChanged
        If chkNumbers.Checked = True Then
            Numbers = True
        ElseIf chkNumbers.Checked = False Then
            Numbers = False
        End If

        If chkLetters.Checked = False And chkNumbers.Checked = False And chkSymbols.Checked = False Then
            btnCreate.Enabled = False
        Else
            btnCreate.Enabled = True
        End If

        If chkLetters.Checked = True And chkNumbers.Checked = False And chkSymbols.Checked = False Then
            lcBar.Value = lcBar.Maximum
            lcBar.Enabled = False
            ncBar.Value = ncBar.Minimum
            ncBar.Enabled = False
            scBar.Value = scBar.Minimum
            scBar.Enabled = False
        ElseIf chkLetters.Checked = False And chkNumbers.Checked = True And chkSymbols.Checked = False Then
            lcBar.Value = lcBar.Minimum
            lcBar.Enabled = False
            ncBar.Value = ncBar.Maximum
            ncBar.Enabled = False
            scBar.Value = scBar.Minimum
            scBar.Enabled = False
        ElseIf chkLetters.Checked = False And chkNumbers.Checked = False And chkSymbols.Checked = True Then
            lcBar.Value = lcBar.Minimum
            lcBar.Enabled = False
            ncBar.Value = ncBar.Minimum
            ncBar.Enabled = False
            scBar.Value = scBar.Maximum
            scBar.Enabled = False
        Else
            lcBar.Enabled = True
            ncBar.Enabled = True
            scBar.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same logic as chkLetters_CheckedChanged, updating Symbols instead.
    ''' </summary>
    Private Sub chkSymbols_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSymbols.CheckedChanged
        If chkSymbols.Checked = True Then
            Symbols = True
        ElseIf chkSymbols.Checked = False Then
            Symbols = False
        End If

        If chkLetters.Checked = False And chkNumbers.Checked = False And chkSymbols.Checked = False Then
            btnCreate.Enabled = False
        Else
            btnCreate.Enabled = True
        End If

        If chkLetters.Checked = True And chkNumbers.Checked = False And chkSymbols.Checked = False Then
            lcBar.Value = lcBar.Maximum
            lcBar.Enabled = False
            ncBar.Value = ncBar.Minimum
            ncBar.Enabled = False
            scBar.Value = scBar.Minimum
            scBar.Enabled = False
        ElseIf chkLetters.Checked = False And chkNumbers.Checked = True And chkSymbols.Checked = False Then
            lcBar.Value = lcBar.Minimum
            lcBar.Enabled = False
            ncBar.Value = ncBar.Maximum
            ncBar.Enabled = False
            scBar.Value = scBar.Minimum
            scBar.Enabled = False
        ElseIf chkLetters.Checked = False And chkNumbers.Checked = False And chkSymbols.Checked = True Then
            lcBar.Value = lcBar.Minimum
            lcBar.Enabled = False
            ncBar.Value = ncBar.Minimum
            ncBar.Enabled = False
            scBar.Value = scBar.Maximum
            scBar.Enabled = False
        Else
            lcBar.Enabled = True
            ncBar.Enabled = True
            scBar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Only the Continuous flag changes here. btnCreate's enabled state is recomputed with the same
    ''' rule as in the category handlers, and that rule does not depend on this checkbox.
    ''' </summary>
    Private Sub chkContinuous_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkContinuous.CheckedChanged
        If chkContinuous.Checked = True Then
            Continuous = True
        ElseIf chkContinuous.Checked = False Then
            Continuous = False
        End If

        If chkLetters.Checked = False And chkNumbers.Checked = False And chkSymbols.Checked = False Then
            btnCreate.Enabled = False
        Else
            btnCreate.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Appends CharNum random characters to txtOutput. Each pass draws rndr from 1 to 100 and finds
    ''' which band it falls in. If that band's category is checked, one character is appended and
    ''' the counter advances; otherwise the draw is thrown away and the loop repeats. The count
    ''' therefore always ends at exactly CharNum, but the number of passes grows as categories are
    ''' unchecked.
    ''' </summary>
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        Dim sCount As Integer
        Dim cCount As Integer
        Try
            ' Only the first character is tested for a digit. "-5" or " 5" is rejected, but "5x" gets
            ' through to the loop. A count of 9000000 or more is too big.
            If Char.IsNumber(CChar(txtCharNum.Text)) And Val(txtCharNum.Text) < 9000000 Then
                ' Non-continuous runs clear first, so txtOutput ends up holding only this run's
                ' characters.
                If Continuous = False Then
                    Dim rndr As Integer
                    txtOutput.Clear()
                    ' For example, with only Numbers checked and the default bounds, 29 of the 100
                    ' draw values (43-69 plus 8 and 9) produce a digit. A count of 10 therefore
                    ' takes about 34 passes on average.
                    Do While sCount < CharNum
                        ' Int(100 * Rnd() + 1) gives a value from 1 to 100 inclusive.
                        rndr = Int((100 * Rnd()) + 1)
                        If rndr > ll And rndr < lh Then
                            If Letters = True Then
                                createChar(sender, e)
                                txtOutput.AppendText(rndChar)
                                sCount += 1
                            End If
                        ElseIf rndr > sl And rndr < sh Then
                            If Symbols = True Then
                                createSymbol(sender, e)
                                txtOutput.AppendText(rndSym)
                                sCount += 1
                            End If
                        ElseIf rndr > nl And rndr < nh Then
                            If Numbers = True Then
                                ' Digits come from Int(10 * Rnd()), which is 0 to 9.
                                txtOutput.AppendText(CStr(Int(10 * Rnd())))
                                sCount += 1
                            End If
                        ElseIf rndr < ll Then
                            If rndr > 1 And rndr < 4 Then
                                If Letters = True Then
                                    createChar(sender, e)
                                    txtOutput.AppendText(rndChar)
                                    sCount += 1
                                End If
                            ElseIf rndr > 4 And rndr < 7 Then
                                If Symbols = True Then
                                    createSymbol(sender, e)
                                    txtOutput.AppendText(rndSym)
                                    sCount += 1
                                End If
                            ElseIf rndr > 7 And rndr < 10 Then
                                If Numbers = True Then
                                    txtOutput.AppendText(CStr(Int(10 * Rnd())))
                                    sCount += 1
                                End If
                            End If
                        End If
                    Loop
                ElseIf Continuous = True Then
                    ' Uses the same bands and skipping rules as the branch above. The only
                    ' difference is that txtOutput is not cleared, so the new characters follow
                    ' any existing text.
                    Do While cCount < CharNum
                        Dim rndr As Integer
                        rndr = Int((100 * Rnd()) + 1)
                        If rndr > ll And rndr < lh Then
                            If Letters = True Then
                                createChar(sender, e)
                                txtOutput.AppendText(rndChar)
                                cCount += 1
                            End If
                        ElseIf rndr > sl And rndr < sh Then
                            If Symbols = True Then
                                createSymbol(sender, e)
                                txtOutput.AppendText(rndSym)
                                cCount += 1
                            End If
                        ElseIf rndr > nl And rndr < nh Then
                            If Numbers = True Then
                                txtOutput.AppendText(CStr(Int(10 * Rnd())))
                                cCount += 1
                            End If
                        ElseIf rndr < ll Then
                            If rndr > 1 And rndr < 4 Then
                                If Letters = True Then
                                    createChar(sender, e)
                                    txtOutput.AppendText(rndChar)
                                    cCount += 1
                                End If
                            ElseIf rndr > 4 And rndr < 7 Then
                                If Symbols = True Then
                                    createSymbol(sender, e)
                                    txtOutput.AppendText(rndSym)
                                    cCount += 1
                                End If
                            ElseIf rndr > 7 And rndr < 10 Then
                                If Numbers = True Then
                                    txtOutput.AppendText(CStr(Int(10 * Rnd())))
                                    cCount += 1
                                End If
                            End If
                        End If
                    Loop
                End If
            Else
                ' Reached when the first character is not a digit or the value is 9000000 or more.
                ' Val reads only the leading digits, so "9000000abc" also gets the too-big
                ' message.
                If Val(txtCharNum.Text) >= 9000000 Then
                    MessageBox.Show("That number is too big.")
                Else
                    MessageBox.Show("That number cannot be used.")
                End If
            End If
        Catch ex As Exception
            ' Any exception raised during generation lands here, for example a failed numeric
            ' conversion of CharNum in a loop test. Characters appended before the exception stay
            ' in txtOutput.
            MessageBox.Show(ex.Message)
        End Try



    End Sub

    ''' <summary>
    ''' Empties txtOutput and restores the white background, black text, default control font and
    ''' left alignment, which undoes btnApply. CharacterCasing is left as it is.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtOutput.ResetText()
        txtOutput.BackColor = Color.White
        txtOutput.ForeColor = Color.Black
        txtOutput.Font = Control.DefaultFont
        txtOutput.TextAlign = HorizontalAlignment.Left
    End Sub

    ''' <summary>
    ''' Saves txtOutput under "Ultra Randomizer Files", a path relative to the process's current
    ''' directory. The format comes from htmlfile and two checkboxes, tested in this order: tagged
    ''' text file, HTML file, plain text file. chkTags therefore wins when it and chkNoStyle are
    ''' both checked, and with htmlfile False and neither box checked nothing is saved. An I/O error
    ''' propagates out of this handler.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If htmlfile = False And chkTags.Checked = True Then
            MessageBox.Show("Trying 1")
            ' The counter advances before the first probe, so within a session a name is never
            ' reused, even if the earlier file was deleted. Both .txt branches share fileCount.
            fileCount += 1
            ' If the next name is taken, counting continues until a free name is found. For
            ' example, with output1.txt to output3.txt present and fileCount at 0, the file is
            ' written as output4.txt.
            If IO.File.Exists("Ultra Randomizer Files/output" & fileCount & ".txt") Then
                MessageBox.Show("Trying 1a")
                Do
                    fileCount += 1
                Loop While IO.File.Exists("Ultra Randomizer Files/output" & fileCount & ".txt")
                ' The probe has just shown this name is free, so the append flag only creates a
                ' new file.
                Dim sw As New IO.StreamWriter("Ultra Randomizer Files/output" & fileCount & ".txt", True)
                ' The header takes its styling from txtSample. ColorTranslator.ToHtml gives a form
                ' such as #RRGGBB or a color name, and the font family name is wrapped in double
                ' quotes for the face attribute. Write adds no line breaks between the markup
                ' pieces.
                sw.Write("<html>" & _
                        "<body bgcolor=" & _
                        ColorTranslator.ToHtml(txtSample.BackColor) & _
                        "><font color=" & _
                        ColorTranslator.ToHtml(txtSample.ForeColor) & _
                        " face=""" & _
                        txtSample.Font.FontFamily.Name & _
                        """>" & _
                        "<p>")
                ' Each active style of txtSample's font adds its opening tag after <p>, in the
                ' order bold, italic, underline, strikeout.
                If txtSample.Font.Bold = True Then sw.Write("<strong>")
                If txtSample.Font.Italic = True Then sw.Write("<i>")
                If txtSample.Font.Underline = True Then sw.Write("<u>")
                If txtSample.Font.Strikeout = True Then sw.Write("<s>")
                ' HtmlEncode turns characters such as <, > and &, which createSymbol can produce,
                ' into entities, so the generated text cannot be read as markup.
                sw.Write(Net.WebUtility.HtmlEncode(txtOutput.Text) & "</body>" & "</html>")
                sw.Close()
                MessageBox.Show("Output has been saved in a text file.")
                MessageBox.Show("Try 1a: Good")
            ElseIf IO.File.Exists("Ultra Randomizer Files/output" & fileCount & ".txt") = False Then
                MessageBox.Show("Trying 1b")
                Dim sw As New IO.StreamWriter("Ultra Randomizer Files/output" & fileCount & ".txt")
                sw.Write("<html>" & _
                        "<body bgcolor=" & _
                        ColorTranslator.ToHtml(txtSample.BackColor) & _
                        "><font color=" & _
                        ColorTranslator.ToHtml(txtSample.ForeColor) & _
                        " face=""" & _
                        txtSample.Font.FontFamily.Name & _
                        """>" & _
                        "<p>")
                If txtSample.Font.Bold = True Then sw.Write("<strong>")
                If txtSample.Font.Italic = True Then sw.Write("<i>")
                If txtSample.Font.Underline = True Then sw.Write("<u>")
                If txtSample.Font.Strikeout = True Then sw.Write("<s>")
                sw.Write(Net.WebUtility.HtmlEncode(txtOutput.Text) & "</body>" & "</html>")
                sw.Close()
                MessageBox.Show("Output has been saved in a text file.")
                MessageBox.Show("Try 1b: Good")
            End If
            MessageBox.Show("Try 1: Good")
        ElseIf htmlfile = True Then
            MessageBox.Show("Trying 2")
            htmlfilecount += 1
            If IO.File.Exists("Ultra Randomizer Files/output" & htmlfilecount & ".html") Then
                MessageBox.Show("Trying 2a")
                Do
                    htmlfilecount += 1
                Loop While IO.File.Exists("Ultra Randomizer Files/output" & htmlfilecount & ".html")
                Dim sw As New IO.StreamWriter("Ultra Randomizer Files/output" & htmlfilecount & ".html", True)
                sw.WriteLine("<html>" & _
                             "<body bgcolor=" & _
                             ColorTranslator.ToHtml(txtSample.BackColor) & _
                             "><font color=" & _
                             ColorTranslator.ToHtml(txtSample.ForeColor) & _
                             " face=""" & _
                             txtSample.Font.FontFamily.Name & _
                             """>" & _
                             "<p>")
                If txtSample.Font.Bold = True Then sw.WriteLine("<strong>")
                If txtSample.Font.Italic = True Then sw.WriteLine("<i>")
                If txtSample.Font.Underline = True Then sw.WriteLine("<u>")
                If txtSample.Font.Strikeout = True Then sw.WriteLine("<s>")
                sw.WriteLine(Net.WebUtility.HtmlEncode(txtOutput.Text) & "</body>" & "</html>")
                sw.Close()
                MessageBox.Show("Output has been saved in a HTML file.")
                MessageBox.Show("Try 2a: Good")
            ElseIf IO.File.Exists("Ultra Randomizer Files/output" & htmlfilecount & ".html") = False Then
                MessageBox.Show("Trying 2b")
                Dim sw As New IO.StreamWriter("Ultra Randomizer Files/output" & htmlfilecount & ".html")
                sw.WriteLine("<html>" & _
                             "<body bgcolor=" & _
                             ColorTranslator.ToHtml(txtSample.BackColor) & _
                             "><font color=" & _
                             ColorTranslator.ToHtml(txtSample.ForeColor) & _
                             " face=""" & _
                             txtSample.Font.FontFamily.Name & _
                             """>" & _
                             "<p>")
                If txtSample.Font.Bold = True Then sw.WriteLine("<strong>")
                If txtSample.Font.Italic = True Then sw.WriteLine("<i>")
                If txtSample.Font.Underline = True Then sw.WriteLine("<u>")
                If txtSample.Font.Strikeout = True Then sw.WriteLine("<s>")
                sw.WriteLine(Net.WebUtility.HtmlEncode(txtOutput.Text) & "</body>" & "</html>")
                sw.Close()
                MessageBox.Show("Output has been saved in a HTML file.")
                MessageBox.Show("Try 2b: Good")
            End If
            MessageBox.Show("Try 2: Good")
        ElseIf htmlfile = False And chkNoStyle.Checked = True Then
            MessageBox.Show("Trying 3")
            fileCount += 1
            If IO.File.Exists("Ultra Randomizer Files/output" & fileCount & ".txt") Then
                MessageBox.Show("Trying 3a")
                Do
                    fileCount += 1
                Loop While IO.File.Exists("Ultra Randomizer Files/output" & fileCount & ".txt")
                Dim sw As New IO.StreamWriter("Ultra Randomizer Files/output" & fileCount & ".txt", True)
                sw.Write(txtOutput.Text)
                sw.Close()
                MessageBox.Show("Output has been saved in a text file.")
                MessageBox.Show("Try 3a: Good")
            ElseIf IO.File.Exists("Ultra Randomizer Files/output" & fileCount & ".txt") = False Then
                MessageBox.Show("Trying 3b")
                Dim sw As New IO.StreamWriter("Ultra Randomizer Files/output" & fileCount & ".txt", True)
                sw.Write(txtOutput.Text)
                sw.Close()
                MessageBox.Show("Output has been saved in a text file.")
                MessageBox.Show("Try 3b: Good")
            End If
            MessageBox.Show("Try 2: Good")
        End If
    End Sub

    ''' <summary>
    ''' Loads a file chosen in ofd into txtOutput, replacing its contents normally or appending to
    ''' them in Continuous mode. Cancel does nothing, and a chosen path that does not exist only
    ''' gets a message.
    ''' </summary>
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Dim result As DialogResult = ofd.ShowDialog
        If result = DialogResult.Cancel Then
        Else
            If IO.File.Exists(ofd.FileName) = False Then
                MessageBox.Show("File not found.")
            ElseIf IO.File.Exists(ofd.FileName) Then
                Dim sr As New IO.StreamReader(ofd.FileName)
                If Continuous = False Then
                    txtOutput.Clear()
                    txtOutput.Text = sr.ReadToEnd
                ElseIf Continuous = True Then
                    txtOutput.AppendText(sr.ReadToEnd)
                End If
                sr.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends txtOutput to an existing file chosen in ofd2; this handler never creates a file. Two
    ''' line breaks separate old and new text, so a file holding "abc" with output "x9#" becomes
    ''' abc, a blank line, then x9#.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim result As DialogResult = ofd2.ShowDialog
        If result = DialogResult.Cancel Then
        Else
            If IO.File.Exists(ofd2.FileName) = False Then
                MessageBox.Show("File not found.")
            ElseIf IO.File.Exists(ofd2.FileName) Then
                Dim sw As New IO.StreamWriter(ofd2.FileName, True)
                sw.Write(vbNewLine & vbNewLine & txtOutput.Text)
                sw.Close()
                MessageBox.Show("Output has been appended to selected file.")
            End If
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Letter draw. With anycase, 1-49 gives lowercase and 50-100 uppercase; otherwise only
    ''' lowercase is produced. Uppercase or Lowercase output then comes from
    ''' txtOutput.CharacterCasing rather than from here.
    ''' </summary>
    Private Sub createChar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The result goes only to rndChar, so callers must read it before the next createChar call
        ' overwrites it.
        If anycase = True Then
            Dim rndr As Integer
            rndr = Int((100 * Rnd()) + 1)
            If rndr < 50 Then
                ' Int(26 * Rnd() + 1) gives 1 to 26, so the chain below always assigns a letter: 1
                ' maps to a and 26 maps to z.
                rndNum = Int((26 * Rnd()) + 1)
                If rndNum = 1 Then
                    rndChar = "a"
                ElseIf rndNum = 2 Then
                    rndChar = "b"
                ElseIf rndNum = 3 Then
                    rndChar = "c"
                ElseIf rndNum = 4 Then
                    rndChar = "d"
                ElseIf rndNum = 5 Then
                    rndChar = "e"
                ElseIf rndNum = 6 Then
                    rndChar = "f"
                ElseIf rndNum = 7 Then
                    rndChar = "g"
                ElseIf rndNum = 8 Then
                    rndChar = "h"
                ElseIf rndNum = 9 Then
                    rndChar = "i"
                ElseIf rndNum = 10 Then
                    rndChar = "j"
                ElseIf rndNum = 11 Then
                    rndChar = "k"
                ElseIf rndNum = 12 Then
                    rndChar = "l"
                ElseIf rndNum = 13 Then
                    rndChar = "m"
                ElseIf rndNum = 14 Then
                    rndChar = "n"
                ElseIf rndNum = 15 Then
                    rndChar = "o"
                ElseIf rndNum = 16 Then
                    rndChar = "p"
                ElseIf rndNum = 17 Then
                    rndChar = "q"
                ElseIf rndNum = 18 Then
                    rndChar = "r"
                ElseIf rndNum = 19 Then
                    rndChar = "s"
                ElseIf rndNum = 20 Then
                    rndChar = "t"
                ElseIf rndNum = 21 Then
                    rndChar = "u"
                ElseIf rndNum = 22 Then
                    rndChar = "v"
                ElseIf rndNum = 23 Then
                    rndChar = "w"
                ElseIf rndNum = 24 Then
                    rndChar = "x"
                ElseIf rndNum = 25 Then
                    rndChar = "y"
                ElseIf rndNum = 26 Then
                    rndChar = "z"
                End If
            ElseIf rndr >= 50 Then
                ' The same 1 to 26 mapping, to uppercase letters.
                rndNum = Int((26 * Rnd()) + 1)
                If rndNum = 1 Then
                    rndChar = "A"
                ElseIf rndNum = 2 Then
                    rndChar = "B"
                ElseIf rndNum = 3 Then
                    rndChar = "C"
                ElseIf rndNum = 4 Then
                    rndChar = "D"
                ElseIf rndNum = 5 Then
                    rndChar = "E"
                ElseIf rndNum = 6 Then
                    rndChar = "F"
                ElseIf rndNum = 7 Then
                    rndChar = "G"
                ElseIf rndNum = 8 Then
                    rndChar = "H"
                ElseIf rndNum = 9 Then
                    rndChar = "I"
                ElseIf rndNum = 10 Then
                    rndChar = "J"
                ElseIf rndNum = 11 Then
                    rndChar = "K"
                ElseIf rndNum = 12 Then
                    rndChar = "L"
                ElseIf rndNum = 13 Then
                    rndChar = "M"
                ElseIf rndNum = 14 Then
                    rndChar = "N"
                ElseIf rndNum = 15 Then
                    rndChar = "O"
                ElseIf rndNum = 16 Then
                    rndChar = "P"
                ElseIf rndNum = 17 Then
                    rndChar = "Q"
                ElseIf rndNum = 18 Then
                    rndChar = "R"
                ElseIf rndNum = 19 Then
                    rndChar = "S"
                ElseIf rndNum = 20 Then
                    rndChar = "T"
                ElseIf rndNum = 21 Then
                    rndChar = "U"
                ElseIf rndNum = 22 Then
                    rndChar = "V"
                ElseIf rndNum = 23 Then
                    rndChar = "W"
                ElseIf rndNum = 24 Then
                    rndChar = "X"
                ElseIf rndNum = 25 Then
                    rndChar = "Y"
                ElseIf rndNum = 26 Then
                    rndChar = "Z"
                End If
            End If
        ElseIf anycase = False Then
            rndNum = Int((26 * Rnd()) + 1)
            If rndNum = 1 Then
                rndChar = "a"
            ElseIf rndNum = 2 Then
                rndChar = "b"
            ElseIf rndNum = 3 Then
                rndChar = "c"
            ElseIf rndNum = 4 Then
                rndChar = "d"
            ElseIf rndNum = 5 Then
                rndChar = "e"
            ElseIf rndNum = 6 Then
                rndChar = "f"
            ElseIf rndNum = 7 Then
                rndChar = "g"
            ElseIf rndNum = 8 Then
                rndChar = "h"
            ElseIf rndNum = 9 Then
                rndChar = "i"
            ElseIf rndNum = 10 Then
                rndChar = "j"
            ElseIf rndNum = 11 Then
                rndChar = "k"
            ElseIf rndNum = 12 Then
                rndChar = "l"
            ElseIf rndNum = 13 Then
                rndChar = "m"
            ElseIf rndNum = 14 Then
                rndChar = "n"
            ElseIf rndNum = 15 Then
                rndChar = "o"
            ElseIf rndNum = 16 Then
                rndChar = "p"
            ElseIf rndNum = 17 Then
                rndChar = "q"
            ElseIf rndNum = 18 Then
                rndChar = "r"
            ElseIf rndNum = 19 Then
                rndChar = "s"
            ElseIf rndNum = 20 Then
                rndChar = "t"
            ElseIf rndNum = 21 Then
                rndChar = "u"
            ElseIf rndNum = 22 Then
                rndChar = "v"
            ElseIf rndNum = 23 Then
                rndChar = "w"
            ElseIf rndNum = 24 Then
                rndChar = "x"
            ElseIf rndNum = 25 Then
                rndChar = "y"
            ElseIf rndNum = 26 Then
                rndChar = "z"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks one of 31 ASCII punctuation characters with equal chance and leaves it in rndSym.
    ''' Int(31 * Rnd() + 1) gives 1 to 31, matching the 31 branches, so rndSym is always reassigned.
    ''' </summary>
    Private Sub createSymbol(ByVal sender As System.Object, ByVal e As System.EventArgs)

        rndNum = Int((31 * Rnd()) + 1)
        If rndNum = 1 Then
            rndSym = "`"
        ElseIf rndNum = 2 Then
            rndSym = "~"
        ElseIf rndNum = 3 Then
            rndSym = "!"
        ElseIf rndNum = 4 Then
            rndSym = "@"
        ElseIf rndNum = 5 Then
            rndSym = "#"
        ElseIf rndNum = 6 Then
            rndSym = "$"
        ElseIf rndNum = 7 Then
            rndSym = "%"
        ElseIf rndNum = 8 Then
            rndSym = "^"
        ElseIf rndNum = 9 Then
            rndSym = "&"
        ElseIf rndNum = 10 Then
            rndSym = "*"
        ElseIf rndNum = 11 Then
            rndSym = "("
        ElseIf rndNum = 12 Then
            rndSym = ")"
        ElseIf rndNum = 13 Then
            rndSym = "-"
        ElseIf rndNum = 14 Then
            rndSym = "_"
        ElseIf rndNum = 15 Then
            rndSym = "="
        ElseIf rndNum = 16 Then
            rndSym = "+"
        ElseIf rndNum = 17 Then
            rndSym = "["
        ElseIf rndNum = 18 Then
            rndSym = "{"
        ElseIf rndNum = 19 Then
            rndSym = "]"
        ElseIf rndNum = 20 Then
            rndSym = "}"
        ElseIf rndNum = 21 Then
            rndSym = "\"
        ElseIf rndNum = 22 Then
            rndSym = "|"
        ElseIf rndNum = 23 Then
            rndSym = ";"
        ElseIf rndNum = 24 Then
            rndSym = ":"
        ElseIf rndNum = 25 Then
            rndSym = "'"
        ElseIf rndNum = 26 Then
            rndSym = ","
        ElseIf rndNum = 27 Then
            rndSym = "<"
        ElseIf rndNum = 28 Then
            rndSym = "."
        ElseIf rndNum = 29 Then
            rndSym = ">"
        ElseIf rndNum = 30 Then
            rndSym = "/"
        ElseIf rndNum = 31 Then
            rndSym = "?"
        End If
    End Sub

    ''' <summary>
    ''' Runs whenever chkUp or chkLow is checked or unchecked, and the casing then follows whichever
    ''' of the three is checked.
    ''' </summary>
    Private Sub chkUp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUp.CheckedChanged, chkLow.CheckedChanged
        If chkUp.Checked = True Then
            txtOutput.CharacterCasing = CharacterCasing.Upper
        ElseIf chkLow.Checked = True Then
            txtOutput.CharacterCasing = CharacterCasing.Lower
        ElseIf chkAny.Checked = True Then
            txtOutput.CharacterCasing = CharacterCasing.Normal
        End If
    End Sub

    ''' <summary>
    ''' Writes a seven-position code: three letters or digits, a dash, then three more, for example
    ''' aB3-7xQ. Each non-dash position draws rndNum2 from 1 to 9. Values 1-4 give a letter from
    ''' createChar, 6-9 give a digit, and 5 adds nothing, so that position is drawn again. Position
    ''' 3, counting from 0, is always the dash.
    ''' </summary>
    Private Sub btnHex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHex.Click
        Dim pCount As Integer
        Dim rndNum2 As Integer
        Dim cCount As Integer
        If Continuous = False Then
            txtOutput.Clear()
            Do While pCount < 7
                rndNum2 = Int((9 * Rnd()) + 1)
                If pCount = 3 Then
                    txtOutput.AppendText("-")
                    pCount += 1
                Else
                    If rndNum2 < 5 Then
                        createChar(sender, e)
                        txtOutput.AppendText(rndChar)
                        pCount += 1
                    ElseIf rndNum2 > 5 Then
                        txtOutput.AppendText(CStr(Int(10 * Rnd())))
                        pCount += 1
                    End If

                End If
            Loop
        ElseIf Continuous = True Then
            ' Continuous mode appends the code directly after the existing text, with no
            ' separator.
            Do While cCount < 7
                rndNum2 = Int((9 * Rnd()) + 1)
                If cCount = 3 Then
                    txtOutput.AppendText("-")
                    cCount += 1
                Else
                    If rndNum2 < 5 Then
                        createChar(sender, e)
                        txtOutput.AppendText(rndChar)
                        cCount += 1
                    ElseIf rndNum2 > 5 Then
                        txtOutput.AppendText(CStr(Int(10 * Rnd())))
                        cCount += 1
                    End If

                End If
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Writes four digit-letter pairs, eight characters in all, such as 3a7Q0z9k. createChar runs
    ''' before the digit is appended, but its letter is appended after the digit, so every pair
    ''' starts with the digit. Continuous mode only skips the clear.
    ''' </summary>
    Private Sub btnPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPass.Click
        Dim cCount As Integer
        If Continuous = False Then
            txtOutput.Clear()
            Do
                createChar(sender, e)
                txtOutput.AppendText(CStr(Int(10 * Rnd())))
                txtOutput.AppendText(rndChar)
                cCount += 1
            Loop Until cCount = 4
        Else
            Do
                createChar(sender, e)
                txtOutput.AppendText(CStr(Int(10 * Rnd())))
                txtOutput.AppendText(rndChar)
                cCount += 1
            Loop Until cCount = 4
        End If
    End Sub

    ''' <summary>
    ''' Fills in a preset and runs generation: 9000 characters, all three categories, uppercase.
    ''' Assigning Text and Checked raises the same change events as user input, and those events
    ''' update CharNum, the category flags, btnCreate and the sliders before the direct call to
    ''' btnCreate_Click. A box that is already checked raises nothing, but its flag is then already
    ''' True.
    ''' </summary>
    Private Sub btnWTF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWTF.Click
        txtCharNum.Text = "9000"
        txtCharNum.Refresh()
        chkLetters.Checked = True
        chkNumbers.Checked = True
        chkSymbols.Checked = True
        chkUp.Checked = True
        btnCreate_Click(sender, e)
    End Sub
    Private Sub cjkAny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtOutput.CharacterCasing = CharacterCasing.Normal
        anycase = True
    End Sub
    ''' <summary>
    ''' Toggles the settings group between a large layout (472 by 264) and a small one (240 by 128),
    ''' resizing bgLbl a few pixels smaller to match. Any width other than exactly 472 counts as
    ''' small, so a click from any other size expands the group.
    ''' </summary>
    Private Sub btnAd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAd.Click
        If grpSettings.Width <> 472 Then
            grpSettings.Width = 472
            grpSettings.Height = 264
            bgLbl.Width = 468
            bgLbl.Height = 244
        ElseIf grpSettings.Width = 472 Then
            grpSettings.Width = 240
            grpSettings.Height = 128
            bgLbl.Width = 236
            bgLbl.Height = 110
        End If
    End Sub

    ''' <summary>
    ''' FontStyle here is the form's font dialog, not the System.Drawing enum. On OK, the chosen
    ''' font and color go only to txtSample; txtOutput changes when btnApply is clicked.
    ''' </summary>
    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        Dim result As DialogResult = FontStyle.ShowDialog
        If result = DialogResult.Cancel Then
        Else
            With txtSample
                .Font = FontStyle.Font
                .ForeColor = FontStyle.Color
            End With
        End If
    End Sub

    ''' <summary>
    ''' Cd is the form's color dialog. The new background also waits for btnApply, and btnSave reads
    ''' it from txtSample for saved markup.
    ''' </summary>
    Private Sub btnBGColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBGColor.Click
        Dim result As DialogResult = Cd.ShowDialog
        If result = DialogResult.Cancel Then
        Else
            With txtSample
                .BackColor = Cd.Color
            End With
        End If
    End Sub

    ''' <summary>
    ''' Matches the exact, case-sensitive texts Left, Right and Center. txtSample takes a
    ''' ContentAlignment, while btnApply later gives txtOutput the matching HorizontalAlignment.
    ''' </summary>
    Private Sub Alignment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alignment.SelectedIndexChanged
        If Alignment.Text = "Left" Then
            txtSample.TextAlign = ContentAlignment.MiddleLeft
            btnApply.Enabled = True
        ElseIf Alignment.Text = "Right" Then
            txtSample.TextAlign = ContentAlignment.MiddleRight
            btnApply.Enabled = True
        ElseIf Alignment.Text = "Center" Then
            txtSample.TextAlign = ContentAlignment.MiddleCenter
            btnApply.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Typed text that is not exactly one of the three names disables btnApply, which keeps it from
    ''' copying an alignment it cannot map.
    ''' </summary>
    Private Sub Alignment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alignment.TextChanged
        If Alignment.Text <> "Left" And Alignment.Text <> "Right" And Alignment.Text <> "Center" Then
            btnApply.Enabled = False
        Else
            btnApply.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Sets the flag btnSave uses to choose the HTML branch over both text-file branches.
    ''' </summary>
    Private Sub chkHTML_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHTML.CheckedChanged
        If chkHTML.Checked = True Then
            htmlfile = True
        Else
            htmlfile = False
        End If

    End Sub

    ''' <summary>
    ''' Copies txtSample's colors and font to txtOutput and maps the alignment name to a
    ''' HorizontalAlignment. An unmatched name leaves the alignment as it was.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        With txtOutput
            .BackColor = txtSample.BackColor
            .ForeColor = txtSample.ForeColor
            .Font = txtSample.Font
            If Alignment.Text = "Left" Then
                .TextAlign = HorizontalAlignment.Left
            ElseIf Alignment.Text = "Right" Then
                .TextAlign = HorizontalAlignment.Right
            ElseIf Alignment.Text = "Center" Then
                .TextAlign = HorizontalAlignment.Center
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows the slider position as a percentage and moves the letter band's upper bound. The
    ''' percentage counts 28 steps above Minimum as 100%, so a Value 14 above Minimum shows 50%. The
    ''' new Value becomes lh directly, which makes the letter band 13 to Value-1.
    ''' </summary>
    Private Sub lcBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lcBar.Scroll
        With LetterTT
            .SetToolTip(lcBar, CInt(((lcBar.Value - lcBar.Minimum) / 28) * 100) & "%")
        End With
        lh = lcBar.Value
    End Sub

    ''' <summary>
    ''' Same as lcBar_Scroll, for the number band: nh takes Value, and the band becomes 43 to
    ''' Value-1.
    ''' </summary>
    Private Sub ncBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ncBar.Scroll
        With NumberTT
            .SetToolTip(ncBar, CInt(((ncBar.Value - ncBar.Minimum) / 28) * 100) & "%")
        End With
        nh = ncBar.Value
    End Sub

    ''' <summary>
    ''' Same again, for the symbol band: sh takes Value, and the band becomes 73 to Value-1. The
    ''' draw never exceeds 100, so the band stops growing once Value passes 101.
    ''' </summary>
    Private Sub scBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scBar.Scroll
        With SymbolTT
            .SetToolTip(scBar, CInt(((scBar.Value - scBar.Minimum) / 28) * 100) & "%")
        End With
        sh = scBar.Value
    End Sub

    ''' <summary>
    ''' Turning chkAny on enables mixed case and resets the casing to Normal. Turning it off only
    ''' clears anycase, so createChar produces lowercase and the casing stays as chkUp or chkLow
    ''' last set it.
    ''' </summary>
    Private Sub chkAny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAny.CheckedChanged
        If chkAny.Checked = True Then
            txtOutput.CharacterCasing = CharacterCasing.Normal
            anycase = True
        ElseIf chkAny.Checked = False Then
            anycase = False
        End If
    End Sub

    ''' <summary>
    ''' Creates the output folder, relative to the current directory, at startup. btnSave writes
    ''' into it without checking that it exists.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not IO.Directory.Exists("Ultra Randomizer Files") Then IO.Directory.CreateDirectory("Ultra Randomizer Files")
    End Sub
End Class
