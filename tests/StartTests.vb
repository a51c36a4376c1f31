Imports LandeVel

Public Class StartTests
    <Fact>
    Public Sub SplashThenForm1Untitled()
        Dim splashShown, splashClosed As Boolean
        Dim mainTitle As String = Nothing
        UI.Run(
            Sub()
                Dim watcher As New System.Windows.Forms.Timer With {.Interval = 100}
                Dim ticks As Integer = 0
                AddHandler watcher.Tick,
                    Sub()
                        ticks += 1
                        Dim forms = Application.OpenForms.Cast(Of Form)().ToList()
                        If ticks = 2 Then splashShown = forms.Any(Function(f) TypeOf f Is SplashScreen1 AndAlso f.Visible)
                        If ticks = 15 Then
                            splashClosed = Not forms.Any(Function(f) TypeOf f Is SplashScreen1)
                            mainTitle = forms.OfType(Of Form1)().Single().Text
                            watcher.Stop()
                            ' Closing every form ends the entry point's message loop, which is
                            ' what lets the Invoke below return.
                            forms.ForEach(Sub(f) f.Close())
                        End If
                    End Sub
                watcher.Start()
                ' The timer ticks only while the entry point pumps messages, and this call blocks
                ' until all forms are closed.
                GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
            End Sub)
        Assert.True(splashShown)
        Assert.True(splashClosed)
        Assert.Equal("LandeVel-- Untitled File", mainTitle)
    End Sub

    <Fact>
    Public Sub HelpAndAboutOpenFromToolbar()
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                form.HelpToolStripButton.PerformClick()
                form.ToolStripButton2.PerformClick()
                ' Pumping lets the help and about windows appear before they are looked up.
                UI.Pump(100)
                Dim about = Application.OpenForms.OfType(Of AboutMitador)().Single()
                Assert.Equal("LandeVel", about.TitleLabel.Text)
                Assert.Contains("Mitador", about.CopyrightLabel.Text)
                Assert.True(Application.OpenForms.OfType(Of MitadorGuide)().Single().GuideText.ReadOnly)
                about.OKButton.PerformClick()
                UI.Pump(50)
                Assert.Empty(Application.OpenForms.OfType(Of AboutMitador)())
            End Sub)
    End Sub

    <Fact>
    Public Sub Form3ShowsItsProgressAboveItsPanel()
        UI.Run(
            Sub()
                Dim loading As New Form3()
                loading.Show()
                For Each shown As Control In {loading.ProgressBar1, loading.Label1}
                    ' A point 2 pixels inside each control must hit that control itself, which
                    ' shows that no sibling covers it.
                    Assert.Same(shown, loading.GetChildAtPoint(shown.Location + New Drawing.Size(2, 2)))
                Next
            End Sub)
    End Sub
End Class
