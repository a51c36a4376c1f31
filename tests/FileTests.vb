Imports System.IO
Imports System.Xml
Imports LandeVel

Public Class FileTests
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "landevel-" & Guid.NewGuid().ToString("N"))).FullName

    ''' <summary>
    ''' Buttons 1 and 29 get different kinds of settings, so the tests that follow can tell the two
    ''' buttons apart after a file round trip.
    ''' </summary>
    Private Shared Sub Configure(ByVal form As Form1)
        form.Btn01.PerformClick()
        form.Port1ChkBox.Checked = True
        form.Port3ChkBox.Checked = True
        form.TimerModeSec.PerformClick()
        form.TimerValueSec.Text = "300"
        form.WigWagOptions.SelectedIndex = 5
        form.Btn29.PerformClick()
        form.ABtn2ChkBox.Checked = True
        form.sirenaudio_options.SelectedIndex = 3
        form.litebar30ChkBox.Checked = True
    End Sub

    <Fact>
    Public Sub SaveNewAndOpenBringEveryButtonBack()
        Dim file As String = Path.Combine(folder, "config.xml")
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                Configure(form)
                UI.Answers.Enqueue("file:" & file)
                form.SaveToolStripButton.PerformClick()
                ' After a save, the title shows the saved path.
                Assert.Equal(file, form.Text)
                UI.Answers.Enqueue("No")
                form.NewToolStripButton.PerformClick()
                Assert.Equal("LandeVel-- Untitled File", form.Text)
                form.Btn29.PerformClick()
                Assert.False(form.ABtn2ChkBox.Checked)
                form.Btn01.PerformClick()
                Assert.True(form.StndrMode.Checked)
                ' Open needs two answers: No for the box it shows first, then the file for its
                ' dialog.
                For Each reply In {"No", "file:" & file}
                    UI.Answers.Enqueue(reply)
                Next
                form.OpenToolStripButton.PerformClick()
                Assert.Equal(file, form.Text)
                Assert.True(form.Port1ChkBox.Checked And form.Port3ChkBox.Checked And form.TimerModeSec.Checked)
                Assert.Equal("300", form.TimerValueSec.Text)
                Assert.Equal(5, form.WigWagOptions.SelectedIndex)
                form.Btn29.PerformClick()
                Assert.True(form.ABtn2ChkBox.Checked And form.litebar30ChkBox.Checked And form.MntMode.Checked)
                Assert.Equal(3, form.sirenaudio_options.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveFileWritesTheConfigurationFormat()
        Dim file As String = Path.Combine(folder, "known.xml")
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                Configure(form)
                UI.Answers.Enqueue("file:" & file)
                form.SaveToolStripButton.PerformClick()
            End Sub)
        Dim doc As New XmlDocument()
        doc.Load(file)
        Dim root As XmlElement = doc.DocumentElement
        Assert.Equal("CtrlConfig", root.Name)
        For Each mode In {"FlashMode", "StandbyMode", "NightMode", "IgnitionMode", "DayMode"}
            Assert.Equal("1", root(mode).InnerText)
        Next
        Dim buttons = root.SelectNodes("Button")
        Assert.Equal(29, buttons.Count)
        Dim first As XmlNode = buttons(0)
        Assert.Equal("1", first("ButtonID").InnerText)
        Assert.Equal("10100000000000000000", first("ActivatePorts").InnerText)
        Assert.Equal("2", first("ActionButtonType").InnerText)
        Assert.Equal("300", first("TimerValue").InnerText)
        Assert.Equal("5", first("WigWagOptions").InnerText)
        Dim last As XmlNode = buttons(28)
        Assert.Equal("29", last("ButtonID").InnerText)
        Assert.Equal("010000000000000000", last("ActivateButtons").InnerText)
        Assert.Equal(New String("0"c, 18), last("DeActivateButtons").InnerText)
        ' Of the thirty light-bar digits, only the last is set, because only litebar30 was
        ' checked.
        Assert.Equal(New String("0"c, 29) & "1", last("LightBarOptions").InnerText)
        Assert.Equal("1", last("ActionButtonType").InnerText)
        Assert.Equal("3", last("SirenAudioValue").InnerText)
        Assert.Equal("0", last("Speaker1Value").InnerText)
    End Sub

    ''' <summary>
    ''' The file has the right root element but only one of the mode elements, so loading it must
    ''' fail.
    ''' </summary>
    <Fact>
    Public Sub OpeningAFileThatIsNotAConfigurationChangesNothing()
        Dim file As String = Path.Combine(folder, "other.xml")
        IO.File.WriteAllText(file, "<CtrlConfig><FlashMode>1</FlashMode></CtrlConfig>")
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                Configure(form)
                ' The OK closes the error box the failed open shows.
                For Each reply In {"No", "file:" & file, "OK"}
                    UI.Answers.Enqueue(reply)
                Next
                form.OpenToolStripButton.PerformClick()
                Assert.Contains(UI.Seen, Function(m) m.StartsWith("Open File Failed: The element StandbyMode is missing"))
                ' A failed open leaves the title and the settings already on screen just as they
                ' were.
                Assert.Equal("LandeVel-- Untitled File", form.Text)
                Assert.True(form.Port1ChkBox.Checked And form.TimerModeSec.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelInEitherDialogWritesAndChangesNothing()
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                Configure(form)
                ' Cancelling the save dialog leaves no remembered path, and the check at the end
                ' proves that no file was written either.
                UI.Answers.Enqueue("Cancel")
                form.SaveToolStripButton.PerformClick()
                Assert.Null(Inside(form, "currFilePath"))
                For Each reply In {"No", "Cancel"}
                    UI.Answers.Enqueue(reply)
                Next
                form.OpenToolStripButton.PerformClick()
                Assert.Equal("LandeVel-- Untitled File", form.Text)
                Assert.True(form.Port1ChkBox.Checked And form.TimerModeSec.Checked)
            End Sub)
        Assert.Empty(Directory.GetFiles(folder))
    End Sub

    <Fact>
    Public Sub APathThatCannotBeWrittenIsReported()
        Dim file As String = Path.Combine(folder, "gone.xml")
        UI.Run(
            Sub()
                Dim form = UI.NewForm()
                UI.Answers.Enqueue("file:" & file)
                form.SaveToolStripButton.PerformClick()
                ' A directory now stands where the saved file was, so the second save, aimed at
                ' the same path, cannot write the file and must report the failure.
                IO.File.Delete(file)
                Directory.CreateDirectory(file)
                form.SaveToolStripButton.PerformClick()
                Assert.Contains(UI.Seen, Function(m) m.StartsWith("Save File Failed"))
            End Sub)
    End Sub
End Class
