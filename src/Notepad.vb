' Holds a plain text editor form whose menu handlers move text between one RichTextBox and files,
' either files picked through the open and save dialogs or named drafts kept in the system temp
' folder. Every read and write uses the shared coding field, which the encoding menu items
' replace. The two dialogs' FileName properties together act as the current file path, and tmp
' holds the current draft name. New resets both so the next save or draft save prompts. Save and
' Save As call each other, and draft saving follows the same prompt-then-write pattern.
Imports System.IO
Public Class Notepad
    ''' <summary>
    ''' Encoding used by every read and write below, for both dialog files and drafts; UTF-8 until
    ''' an encoding menu item is picked.
    ''' </summary>
    Dim coding As System.Text.Encoding = System.Text.Encoding.UTF8
    ''' <summary>
    ''' Current draft name; empty means none has been chosen, so a draft save asks for one first.
    ''' </summary>
    Dim tmp As String = ""
    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        RichTextBox1.Clear()
        ' Clearing both names makes the next Save fall through to Save As instead of overwriting
        ' the last file.
        SaveFileDialog1.FileName = ""
        OpenFileDialog1.FileName = ""
        tmp = ""
    End Sub
    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Copying the path into the save dialog sets both dialog names, so Save writes back to
            ' this file without asking.
            SaveFileDialog1.FileName = OpenFileDialog1.FileName
            RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName, coding)
        End If
    End Sub

    ''' <summary>
    ''' Each encoding handler sets coding and checks only its own item, clearing the other five so
    ''' the menu shows the one in use.
    ''' </summary>
    Private Sub UTF8ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UTF8ToolStripMenuItem.Click
        coding = System.Text.Encoding.UTF8
        UTF8ToolStripMenuItem.Checked = True
        UTF7ToolStripMenuItem.Checked = False
        UTF32ToolStripMenuItem.Checked = False
        UnicodeToolStripMenuItem.Checked = False
        ASCIIToolStripMenuItem.Checked = False
        BigEndianUnicodeToolStripMenuItem.Checked = False
    End Sub

    Private Sub UTF7ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UTF7ToolStripMenuItem.Click
        coding = System.Text.Encoding.UTF7
        UTF8ToolStripMenuItem.Checked = False
        UTF7ToolStripMenuItem.Checked = True
        UTF32ToolStripMenuItem.Checked = False
        UnicodeToolStripMenuItem.Checked = False
        ASCIIToolStripMenuItem.Checked = False
        BigEndianUnicodeToolStripMenuItem.Checked = False
    End Sub

    Private Sub UTF32ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UTF32ToolStripMenuItem.Click
        coding = System.Text.Encoding.UTF32
        UTF8ToolStripMenuItem.Checked = False
        UTF7ToolStripMenuItem.Checked = False
        UTF32ToolStripMenuItem.Checked = True
        UnicodeToolStripMenuItem.Checked = False
        ASCIIToolStripMenuItem.Checked = False
        BigEndianUnicodeToolStripMenuItem.Checked = False
    End Sub

    Private Sub UnicodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnicodeToolStripMenuItem.Click
        coding = System.Text.Encoding.Unicode
        UTF8ToolStripMenuItem.Checked = False
        UTF7ToolStripMenuItem.Checked = False
        UTF32ToolStripMenuItem.Checked = False
        UnicodeToolStripMenuItem.Checked = True
        ASCIIToolStripMenuItem.Checked = False
        BigEndianUnicodeToolStripMenuItem.Checked = False
    End Sub

    Private Sub ASCIIToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ASCIIToolStripMenuItem.Click
        coding = System.Text.Encoding.ASCII
        UTF8ToolStripMenuItem.Checked = False
        UTF7ToolStripMenuItem.Checked = False
        UTF32ToolStripMenuItem.Checked = False
        UnicodeToolStripMenuItem.Checked = False
        ASCIIToolStripMenuItem.Checked = True
        BigEndianUnicodeToolStripMenuItem.Checked = False
    End Sub

    Private Sub BigEndianUnicodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BigEndianUnicodeToolStripMenuItem.Click
        coding = System.Text.Encoding.BigEndianUnicode
        UTF8ToolStripMenuItem.Checked = False
        UTF7ToolStripMenuItem.Checked = False
        UTF32ToolStripMenuItem.Checked = False
        UnicodeToolStripMenuItem.Checked = False
        ASCIIToolStripMenuItem.Checked = False
        BigEndianUnicodeToolStripMenuItem.Checked = True
    End Sub

    ''' <summary>
    ''' End stops the whole program at once, with no prompt about unsaved text.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    ''' <summary>
    ''' Shows the save dialog. On OK it mirrors the chosen path into the open dialog so save sees
    ''' both names set and writes. On Cancel nothing is written.
    ''' </summary>
    Sub save_as()
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            OpenFileDialog1.FileName = SaveFileDialog1.FileName
            save()
        End If
    End Sub
    ''' <summary>
    ''' Writes to OpenFileDialog1's name only when both dialog names are non-empty; otherwise defers
    ''' to save_as, which sets both and calls back here, so the mutual calls end after one dialog.
    ''' </summary>
    Sub save()
        If SaveFileDialog1.FileName = Nothing Then
            save_as()
        ElseIf OpenFileDialog1.FileName = Nothing Then
            save_as()
        Else
            ' False overwrites the file rather than appending to it.
            My.Computer.FileSystem.WriteAllText(OpenFileDialog1.FileName, RichTextBox1.Text, False, coding)
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        save_as()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        save()
    End Sub

    Private Sub TempOpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TempOpenToolStripMenuItem.Click
        ' The prompt is prefilled with the current draft name.
        Dim new_name As String = InputBox("Temp name:", "Temp name", tmp)
        Try
            ' Draft path example: the name draft gives text-notepad_draft.txt inside the folder
            ' returned by GetTempPath.
            RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(IO.Path.GetTempPath() & "text-notepad_" & new_name & ".txt", coding)
            ' The name is set only after the read returns, so a failed read keeps the previous draft
            ' name and the text.
            tmp = new_name
        Catch ex As IOException
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Temp open")
        End Try
    End Sub
    ''' <summary>
    ''' Always prompts, prefilled with the current name, and keeps the answer as the draft name
    ''' before writing.
    ''' </summary>
    Sub tmp_save_as()
        tmp = InputBox("Temp name:", "Temp name", tmp)
        tmp_save()
    End Sub
    Sub tmp_save()
        ' Overwrites any draft of the same name, using the same path pattern as Temp Open.
        My.Computer.FileSystem.WriteAllText(IO.Path.GetTempPath() & "text-notepad_" & tmp & ".txt", RichTextBox1.Text, False, coding)
    End Sub
    Private Sub TempSaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TempSaveToolStripMenuItem.Click
        ' With no draft name yet, Temp Save behaves like Temp Save As.
        If tmp = Nothing Then
            tmp_save_as()
        Else
            tmp_save()
        End If
    End Sub

    Private Sub TempSaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TempSaveAsToolStripMenuItem.Click
        tmp_save_as()
    End Sub


    Private Sub TempDeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TempDeleteToolStripMenuItem.Click
        Dim del_name As String = InputBox("Temp name:", "Temp name", tmp)
        ' An empty answer, as from Cancel, deletes nothing.
        If del_name = Nothing Then Exit Sub
        Try
            ' Deletes permanently rather than sending the file to the recycle bin.
            My.Computer.FileSystem.DeleteFile(IO.Path.GetTempPath() & "text-notepad_" & del_name & ".txt", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
        Catch ex As IOException
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Temp delete")
        End Try
    End Sub

    Private Sub TempAllDeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TempAllDeleteToolStripMenuItem.Click
        Dim DelAll As MsgBoxResult = MsgBox("Delete all?", MsgBoxStyle.YesNo, "Temp delete all?")
        If DelAll = MsgBoxResult.Yes Then
            ' Only files directly in the temp folder whose names fit text-notepad_*.txt are
            ' removed, which covers every draft this form writes; nothing is deleted unless Yes
            ' was chosen.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(IO.Path.GetTempPath(), FileIO.SearchOption.SearchTopLevelOnly, "text-notepad_*.txt")
                My.Computer.FileSystem.DeleteFile(foundFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            Next
        End If
    End Sub

    Private Sub Notepad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shown each time the form loads, before any editing.
        MsgBox("Text-Notepad by jdoe.example", MsgBoxStyle.OkOnly, "Text-Notepad by jdoe.example")
    End Sub
End Class
