''' <summary>
''' Checks the Temp menu, which keeps each draft in the temp directory as a file named from a prefix
''' and the user's chosen name, as Draft builds it. Each test instance has a unique name, so its
''' draft cannot clash with another's, and Dispose deletes that draft.
''' </summary>
Public Class TempTests
    Implements IDisposable

    ReadOnly name As String = "test-" & Guid.NewGuid().ToString()
    ReadOnly notepad As New Notepad
    ReadOnly user As New User

    ''' <summary>
    ''' For example, the name x gives text-notepad_x.txt in the temp path, and an empty name gives
    ''' text-notepad_.txt.
    ''' </summary>
    Shared Function Draft(name As String) As String
        Return IO.Path.GetTempPath() & "text-notepad_" & name & ".txt"
    End Function

    <Fact>
    Public Sub TempSaveAsksForANameOnceThenWritesThatDraft()
        user.Replies("OK", name)
        notepad.RichTextBox1.Text = "first"
        notepad.TempSaveToolStripMenuItem.PerformClick()
        notepad.RichTextBox1.Text = "second"
        notepad.TempSaveToolStripMenuItem.PerformClick()
        Assert.Equal("second", IO.File.ReadAllText(Draft(name)))
        Assert.Equal({"Temp name"}, user.Asked)
    End Sub

    <Fact>
    Public Sub TempSaveAsOffersTheCurrentNameAndWritesTheDraftNamed()
        user.Replies("OK", name)
        ' The second Temp save as gets OK with no text, yet the draft keeps the first name, so the
        ' box offers the current name.
        user.Replies("OK")
        notepad.RichTextBox1.Text = "first"
        notepad.TempSaveAsToolStripMenuItem.PerformClick()
        notepad.RichTextBox1.Text = "second"
        notepad.TempSaveAsToolStripMenuItem.PerformClick()
        Assert.Equal("second", IO.File.ReadAllText(Draft(name)))
    End Sub

    <Fact>
    Public Sub TempOpenReadsTheDraftAndMakesItCurrent()
        IO.File.WriteAllText(Draft(name), "draft")
        user.Replies("OK", name)
        notepad.TempOpenToolStripMenuItem.PerformClick()
        Assert.Equal("draft", notepad.RichTextBox1.Text)

        notepad.RichTextBox1.Text = "changed"
        notepad.TempSaveToolStripMenuItem.PerformClick()
        Assert.Equal("changed", IO.File.ReadAllText(Draft(name)))
        ' There is only one name prompt, because Temp open made the opened name current.
        Assert.Equal({"Temp name"}, user.Asked)
    End Sub

    <Fact>
    Public Sub TempOpenOfAMissingDraftSaysSoAndKeepsTheTextAndTheCurrentName()
        ' The replies answer, in order, Temp save as, the Temp open name box and the message about
        ' the missing draft.
        user.Replies("OK", name)
        user.Replies("OK", name & "-missing")
        user.Replies("OK")
        notepad.TempSaveAsToolStripMenuItem.PerformClick()
        notepad.RichTextBox1.Text = "kept"
        notepad.TempOpenToolStripMenuItem.PerformClick()
        Assert.Equal("kept", notepad.RichTextBox1.Text)

        notepad.TempSaveToolStripMenuItem.PerformClick()
        Assert.Equal("kept", IO.File.ReadAllText(Draft(name)))
        ' A failed open neither creates the missing draft nor makes its name current.
        Assert.False(IO.File.Exists(Draft(name & "-missing")))
        Assert.Equal({"Temp name", "Temp name", "Temp open"}, user.Asked)
    End Sub

    <Fact>
    Public Sub TempDeleteDeletesTheNamedDraftOnlyAndKeepsTheCurrentName()
        IO.File.WriteAllText(Draft(""), "")
        user.Replies("OK", name)
        ' The first delete takes OK without typing, so it deletes the current draft with no
        ' confirmation. The second delete is cancelled at the name box, and the third names a
        ' missing draft, whose message is dismissed.
        user.Replies("OK")
        user.Replies("Cancel")
        user.Replies("OK", name & "-missing")
        user.Replies("OK")
        notepad.TempSaveAsToolStripMenuItem.PerformClick()
        notepad.TempDeleteToolStripMenuItem.PerformClick()
        Assert.False(IO.File.Exists(Draft(name)))
        notepad.TempDeleteToolStripMenuItem.PerformClick()
        notepad.TempDeleteToolStripMenuItem.PerformClick()
        ' The empty-named draft survives, so no delete fell back on an empty name.
        Assert.True(IO.File.Exists(Draft("")))

        notepad.TempSaveToolStripMenuItem.PerformClick()
        Assert.True(IO.File.Exists(Draft(name)))
        Assert.Equal({"Temp name", "Temp name", "Temp name", "Temp name", "Temp delete"}, user.Asked)
        IO.File.Delete(Draft(""))
    End Sub

    <Fact>
    Public Sub TempAllDeleteDeletesEveryDraftAtTheTopOfTheTempFolderOnYesOnly()
        Dim other = IO.Path.GetTempPath() & "text-notepad-" & name & ".txt"
        ' A draft in a subfolder and a file with a hyphen instead of the underscore must both
        ' survive. Only top-level files that match the draft pattern are deleted.
        Dim below = IO.Directory.CreateDirectory(IO.Path.GetTempPath() & name).FullName & "/text-notepad_a.txt"
        IO.File.WriteAllText(Draft(name), "")
        IO.File.WriteAllText(Draft(""), "")
        IO.File.WriteAllText(other, "")
        IO.File.WriteAllText(below, "")
        user.Replies("No")
        user.Replies("Yes")
        ' The first click is answered No and deletes nothing.
        notepad.TempAllDeleteToolStripMenuItem.PerformClick()
        Assert.True(IO.File.Exists(Draft(name)))

        notepad.TempAllDeleteToolStripMenuItem.PerformClick()
        Assert.Empty(IO.Directory.GetFiles(IO.Path.GetTempPath(), "text-notepad_*.txt"))
        Assert.True(IO.File.Exists(other))
        Assert.True(IO.File.Exists(below))
        Assert.Equal({"Temp delete all?", "Temp delete all?"}, user.Asked)
        IO.File.Delete(other)
        IO.Directory.Delete(IO.Path.GetTempPath() & name, True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        user.Dispose()
        notepad.Dispose()
        IO.File.Delete(Draft(name))
    End Sub
End Class
