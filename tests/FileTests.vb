''' <summary>
''' Checks New, Open, Save and Save as against a folder in the temp directory that each test
''' instance creates under a unique name and Dispose deletes with its contents. Queued replies
''' decide which dialog button is pressed, and Asked lists the titles of the dialogs seen. Each test
''' therefore shows both what was written and how often the user was asked.
''' </summary>
Public Class FileTests
    Implements IDisposable

    ReadOnly folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "text-notepad-tests-" & Guid.NewGuid().ToString())).FullName
    ReadOnly notepad As New Notepad
    ReadOnly user As New User

    Function PathOf(name As String) As String
        Return IO.Path.Combine(folder, name)
    End Function

    <Fact>
    Public Sub NewClearsTheTextAndBothNamesSoSaveAndTempSaveAsk()
        Dim draft = "new-" & Guid.NewGuid().ToString()
        user.Replies("Save", PathOf("a.txt"))
        user.Replies("OK", draft)
        notepad.RichTextBox1.Text = "text"
        notepad.SaveAsToolStripMenuItem.PerformClick()
        notepad.TempSaveAsToolStripMenuItem.PerformClick()

        notepad.NewToolStripMenuItem.PerformClick()
        Assert.Equal("", notepad.RichTextBox1.Text)
        ' Joining both names checks in one assertion that the save and open dialogs were both
        ' reset to empty.
        Assert.Equal("", notepad.SaveFileDialog1.FileName & notepad.OpenFileDialog1.FileName)
        ' Save is cancelled here but is still asked again after New, and the temp name box is
        ' asked again too, so each title appears twice.
        user.Replies("Cancel")
        user.Replies("OK", draft)
        notepad.SaveToolStripMenuItem.PerformClick()
        notepad.TempSaveToolStripMenuItem.PerformClick()
        Assert.Equal({"Save", "Temp name", "Save", "Temp name"}, user.Asked)
        IO.File.Delete(TempTests.Draft(draft))
    End Sub

    <Fact>
    Public Sub OpenReadsTheChosenFileAndSaveWritesBackToItWhileCancelChangesNothing()
        notepad.RichTextBox1.Text = "kept"
        user.Replies("Cancel")
        notepad.OpenToolStripMenuItem.PerformClick()
        Assert.Equal("kept", notepad.RichTextBox1.Text)

        IO.File.WriteAllText(PathOf("a.txt"), "opened")
        user.Replies("Open", PathOf("a.txt"))
        notepad.OpenToolStripMenuItem.PerformClick()
        Assert.Equal("opened", notepad.RichTextBox1.Text)
        notepad.RichTextBox1.Text = "saved"
        notepad.SaveToolStripMenuItem.PerformClick()
        Assert.Equal("saved", IO.File.ReadAllText(PathOf("a.txt")))
        ' Save after a successful Open asked nothing, because it reuses the opened path.
        Assert.Equal({"Open", "Open"}, user.Asked)
    End Sub

    <Fact>
    Public Sub SaveWithNoFileYetGoesToSaveAs()
        user.Replies("Save", PathOf("a.txt"))
        notepad.RichTextBox1.Text = "first"
        notepad.SaveToolStripMenuItem.PerformClick()
        notepad.RichTextBox1.Text = "second"
        notepad.SaveToolStripMenuItem.PerformClick()
        Assert.Equal("second", IO.File.ReadAllText(PathOf("a.txt")))
        Assert.Equal({"Save"}, user.Asked)
    End Sub

    <Fact>
    Public Sub SaveAsWritesToTheChosenPathAndCancelWritesNothing()
        user.Replies("Save", PathOf("a.txt"))
        notepad.RichTextBox1.Text = "text"
        notepad.SaveAsToolStripMenuItem.PerformClick()
        Assert.Equal("text", IO.File.ReadAllText(PathOf("a.txt")))

        notepad.RichTextBox1.Text = "not written"
        ' No reply is queued, so User cancels this dialog and the file keeps the first text.
        notepad.SaveAsToolStripMenuItem.PerformClick()
        Assert.Equal("text", IO.File.ReadAllText(PathOf("a.txt")))
        ' Listing the folder also shows that nothing else was written there.
        Assert.Equal({"a.txt"}, IO.Directory.GetFiles(folder).Select(AddressOf IO.Path.GetFileName))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        user.Dispose()
        notepad.Dispose()
        IO.Directory.Delete(folder, True)
    End Sub
End Class
