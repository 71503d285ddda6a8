''' <summary>Job 1, the start; job 5, Advanced Settings; job 15, Close.</summary>
Public Class WindowTests

    <Fact>
    Public Sub StartOpensTheWindowAndMakesTheFilesFolder()
        ' The working folder is made fresh first, so the folder that the start creates can be
        ' checked afterwards.
        EnterNewFolder()
        Dim title As String = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    ' Once the window is visible, its title is kept and the window is closed,
                    ' which ends the message loop the entry point runs and lets the Invoke below
                    ' return.
                    Dim shown As frmMain = Application.OpenForms.OfType(Of frmMain)().FirstOrDefault()
                    If shown IsNot Nothing AndAlso shown.Visible Then
                        title = shown.Text
                        shown.Close()
                    End If
                End Sub
            timer.Start()
            ' The Main that the compiler makes for the startup object.
            GetType(frmMain).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        End Using
        ' The title is read from the window that the start opened, not from a form the test built.
        Assert.Equal("Randomizer", title)
        Assert.True(IO.Directory.Exists("Ultra Randomizer Files"))
    End Sub

    <Fact>
    Public Sub AdvancedSettingsWidensTheSettingsAndBack()
        Using form As frmMain = StartForm()
            form.btnAd.PerformClick()
            ' Advanced Settings switches the settings group to 472 by 264, and a second click must
            ' restore 240 by 128.
            Assert.Equal(New Size(472, 264), form.grpSettings.Size)
            ' With fonts.conf the window keeps its designed scale, so the Stylize panel fits.
            Assert.True(form.GroupBox6.Right <= form.grpSettings.Width, form.GroupBox6.Bounds.ToString())
            form.btnAd.PerformClick()
            Assert.Equal(New Size(240, 128), form.grpSettings.Size)
        End Using
    End Sub

    <Fact>
    Public Sub CloseAndEscapeCloseTheWindow()
        Using form As frmMain = StartForm()
            form.btnClose.PerformClick()
            ' Close must dispose the form, not just hide it.
            Assert.True(form.IsDisposed)
        End Using
        Using form As frmMain = StartForm()
            ' Escape, reaching the form through ProcessDialogKey as a key press would, must
            ' dispose it just like Close.
            Raise(form, "ProcessDialogKey", Keys.Escape)
            Assert.True(form.IsDisposed)
        End Using
    End Sub

End Class
