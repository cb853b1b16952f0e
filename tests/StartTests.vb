''' <summary>
''' Tests the shared main form. Showing it must raise Load, and the form must have its caption, five
''' tab titles in order and two menu items. The logo and window icon must both be set. Finally
''' closes the form, even when an assertion fails.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainFormLoadsWithItsTabsMenusAndLogo()
        Dim frm = WindowsApplication1.My.MyProject.Forms.frmMain
        Dim loaded As Boolean = False
        AddHandler frm.Load, Sub() loaded = True
        frm.Show()
        Try
            Assert.True(loaded)
            Assert.Equal("Get Store Ready", frm.Text)
            Assert.Equal({"Models", "Edit FPE, TXT, RTF files", "Tips - how to", "work with bunch of dirs", "Resize bunch of pics"},
                         frm.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text).ToArray())
            Assert.Equal({"File", "Edit"}, frm.MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray())
            Assert.NotNull(frm.PictureBox1.Image)
            Assert.NotNull(frm.Icon)
        Finally
            frm.Close()
        End Try
    End Sub

End Class
