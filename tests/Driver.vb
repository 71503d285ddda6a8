''' <summary>
''' Drives frmMain as a person would under Mono and Xvfb: a fresh working folder, a shown form, and
''' a timer that answers the message boxes and dialogs that a click opens.
''' </summary>
Public Module Driver

    ''' <summary>Moves into a new empty folder, then creates frmMain as the start does and shows it.</summary>
    Public Function StartForm() As frmMain
        EnterNewFolder()
        Dim form As New frmMain()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Moves into a new empty temporary folder, since frmMain_Load and Save Output use relative paths.
    ''' </summary>
    Public Sub EnterNewFolder()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
    End Sub

    ''' <summary>
    ''' Runs act while a timer hands every message box or dialog that opens to answer (by default
    ''' it is closed; a message box, which has no caption here, is always closed), and returns how
    ''' many were answered.
    ''' </summary>
    Public Function Answering(ByVal act As Action, Optional ByVal answer As Action(Of Form) = Nothing) As Integer
        Dim answered As New List(Of Form)
        Dim count As Integer = 0
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    answered.RemoveAll(Function(f) Not f.Visible)
                    For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If Not TypeOf open Is frmMain AndAlso open.Visible AndAlso Not answered.Contains(open) Then
                            answered.Add(open)
                            count += 1
                            If answer Is Nothing OrElse open.Text = "" Then open.Close() Else answer(open)
                        End If
                    Next
                End Sub
            timer.Start()
            act()
        End Using
        Return count
    End Function

    ''' <summary>Answers a dialog by clicking its button of that text.</summary>
    Public Function Clicking(ByVal text As String) As Action(Of Form)
        Return Sub(dialog) AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Function

    ''' <summary>
    ''' Answers Mono's file dialog: the path goes into the file name, the upper of its two plain combo
    ''' boxes (the one that opens empty), then "Open" is clicked.
    ''' </summary>
    Public Function Choosing(ByVal path As String) As Action(Of Form)
        Return Sub(dialog)
                   AllControls(dialog).Where(Function(c) c.GetType() Is GetType(ComboBox)).OrderBy(Function(c) c.Top).First().Text = path
                   Clicking("Open")(dialog)
               End Sub
    End Function

    Private Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control) From {parent}
        For Each child As Control In parent.Controls
            found.AddRange(AllControls(child))
        Next
        Return found
    End Function

    ''' <summary>Reads one of the form's private fields, such as a band bound.</summary>
    Public Function Field(ByVal form As frmMain, ByVal name As String) As Object
        Return GetType(frmMain).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
    End Function

    ''' <summary>Calls a protected member of a control, as a key press or a drag of a slider reaches it.</summary>
    Public Function Raise(ByVal target As Control, ByVal method As String, ByVal argument As Object) As Object
        Return target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {argument})
    End Function

End Module
