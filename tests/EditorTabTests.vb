''' <summary>
''' Checks the editor side of frmMain: the startup tab, saving by file extension, the edit items of
''' both menus, and cancelled open dialogs. xUnit builds a new instance for each test, so each test
''' gets its own form, shown in the constructor and closed in Dispose. Dialogs are answered through
''' Answering, which closes each modal box on a timer and returns its title.
''' </summary>
Public Class EditorTabTests
    Implements IDisposable

    Private ReadOnly frm As New frmMain()

    Public Sub New()
        ' Show raises Load, which selects the tutorial tab and fills rtbTuto; the first test
        ' depends on this.
        frm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Close()
    End Sub

    <Fact>
    Public Sub TutorialIsShownAtStart()
        ' Passes only when "Tutorial how to\Tutorial.rtf" exists under the start-up folder, since
        ' Load selects TPtuto only then.
        Assert.Same(frm.TPtuto, frm.TabControl1.SelectedTab)
        Assert.StartsWith("Get Store Ready - how to", frm.rtbTuto.Text)
    End Sub

    <Fact>
    Public Sub SaveRtfOrTxtWritesTheFormatItsNameEndsIn()
        Dim folder = NewFolder("saved")
        frm.RichTextBox1.Text = "chair entries"
        For Each name In {"a.rtf", "a.txt", "a.doc"}
            frm.SaveRTFOrTXTFile(Path.Combine(folder, name))
        Next
        Assert.StartsWith("{\rtf", File.ReadAllText(Path.Combine(folder, "a.rtf")))
        Assert.Equal("chair entries", File.ReadAllText(Path.Combine(folder, "a.txt")))
        ' A name ending in anything but .rtf or .txt writes no file.
        Assert.False(File.Exists(Path.Combine(folder, "a.doc")))
        ' NewFolder nests the folder inside a random temporary one, so the parent is deleted.
        Directory.Delete(Path.GetDirectoryName(folder), True)
    End Sub

    <Fact>
    Public Sub EditActionsOfBothMenusActOnTheEditor()
        ' Mono's rich-text paste ends with a paragraph mark and is not undone, so undo and redo act on typing.
        frm.TabControl1.SelectedTab = frm.TPviewFile
        frm.RichTextBox1.Text = "desc"
        frm.RichTextBox1.Select(4, 0)
        frm.RichTextBox1.SelectedText = "X"
        ' Items with and without the 1 suffix are mixed so that each menu's items get clicked.
        frm.UndoToolStripMenuItem1.PerformClick()
        Assert.Equal("desc", frm.RichTextBox1.Text)
        frm.RedoToolStripMenuItem.PerformClick()
        Assert.Equal("descX", frm.RichTextBox1.Text)
        frm.SelectAllToolStripMenuItem.PerformClick()
        Assert.Equal("descX", frm.RichTextBox1.SelectedText)
        frm.CopyToolStripMenuItem1.PerformClick()
        frm.RichTextBox1.Select(5, 0)
        frm.PasteToolStripMenuItem.PerformClick()
        Assert.Equal("descXdescX", frm.RichTextBox1.Text.TrimEnd())
        frm.SelectAllToolStripMenuItem1.PerformClick()
        frm.CutToolStripMenuItem.PerformClick()
        Assert.Equal("", frm.RichTextBox1.Text)
        frm.PasteToolStripMenuItem1.PerformClick()
        Assert.Equal("descXdescX", frm.RichTextBox1.Text.TrimEnd())
    End Sub

    <Fact>
    Public Sub OpenItemsAskForTheirFileAndLeaveTheEditorWhenCancelled()
        frm.RichTextBox1.Text = "kept"
        Assert.Equal({"Open a FPE file."}, Answering(DialogResult.Cancel, Sub() frm.OpenFPEFileToolStripMenuItem.PerformClick()))
        ' The menu handler selects the viewer tab before the dialog opens, so the tab changes even
        ' when the dialog is cancelled.
        Assert.Same(frm.TPviewFile, frm.TabControl1.SelectedTab)
        Assert.Equal({"Open a RTF or TXT file."}, Answering(DialogResult.Cancel, Sub() frm.OpenRTFOrTXTFileToolStripMenuItem.PerformClick()))
        Assert.Equal("kept", frm.RichTextBox1.Text)
        ' OpenFPEfile sets the caption only on OK, so it keeps its start value.
        Assert.Equal("Get Store Ready", frm.Text)
    End Sub

End Class
