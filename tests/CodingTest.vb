''' <summary>
''' Drives one Notepad through the coding menu and checks that the checked item alone sets the bytes
''' of both a saved file and a temp draft, and how both are read back. The draft name is taken from
''' a temp file name, so the draft path is known.
''' </summary>
Public Class CodingTest
    <Fact>
    Public Sub TheCheckedEncodingAloneDecidesTheBytesWrittenAndRead()
        Dim path = IO.Path.GetTempFileName()
        Dim draft = IO.Path.GetTempPath() & "text-notepad_" & IO.Path.GetFileName(path) & ".txt"
        ' The file is deleted first so that Save creates it.
        IO.File.Delete(path)
        Using notepad As New Notepad, user As New User
            Dim items = notepad.CodingToolStripMenuItem.DropDownItems.Cast(Of ToolStripMenuItem)()
            Assert.Equal({"UTF-8"}, items.Where(Function(item) item.Checked).Select(Function(item) item.Text))

            notepad.UTF32ToolStripMenuItem.PerformClick()
            Assert.Equal({"UTF-32"}, items.Where(Function(item) item.Checked).Select(Function(item) item.Text))
            ' Replies are queued in the order the dialogs open: the Save dialog for Save, then the
            ' temp name box for Temp save.
            user.Replies("Save", path)
            user.Replies("OK", IO.Path.GetFileName(path))
            notepad.RichTextBox1.Text = "ab"
            notepad.SaveToolStripMenuItem.PerformClick()
            notepad.TempSaveToolStripMenuItem.PerformClick()
            Dim utf32 As Byte() = {&HFF, &HFE, 0, 0, &H61, 0, 0, 0, &H62, 0, 0, 0}
            Assert.Equal(utf32, IO.File.ReadAllBytes(path))
            Assert.Equal(utf32, IO.File.ReadAllBytes(draft))

            notepad.BigEndianUnicodeToolStripMenuItem.PerformClick()
            IO.File.WriteAllBytes(path, {0, &H6F, 0, &H6B})
            IO.File.WriteAllBytes(draft, {0, &H6F, 0, &H6B})
            user.Replies("Open", path)
            notepad.OpenToolStripMenuItem.PerformClick()
            Assert.Equal("ok", notepad.RichTextBox1.Text)
            notepad.RichTextBox1.Clear()
            ' No text is typed, so OK keeps the name given at Temp save, and the draft written
            ' earlier is the one read.
            user.Replies("OK")
            notepad.TempOpenToolStripMenuItem.PerformClick()
            Assert.Equal("ok", notepad.RichTextBox1.Text)
        End Using
        IO.File.Delete(path)
        IO.File.Delete(draft)
    End Sub
End Class
