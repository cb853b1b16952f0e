<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BTNaudio As System.Windows.Forms.Button
    Friend WithEvents ButtonResize As System.Windows.Forms.Button
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpenFPEFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenRTFOrTXTFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RTBAmmo As System.Windows.Forms.RadioButton
    Friend WithEvents RTBcharacters As System.Windows.Forms.RadioButton
    Friend WithEvents RTBmultitexture As System.Windows.Forms.RadioButton
    Friend WithEvents RTBthirdperson As System.Windows.Forms.RadioButton
    Friend WithEvents RTBvegetation As System.Windows.Forms.RadioButton
    Friend WithEvents RTBweapons As System.Windows.Forms.RadioButton
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFPEFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveRTFOrTXTFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TPBunchOfDirs As System.Windows.Forms.TabPage
    Friend WithEvents TPtuto As System.Windows.Forms.TabPage
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDestPath As System.Windows.Forms.Button
    Friend WithEvents btnDestination As System.Windows.Forms.Button
    Friend WithEvents btnEntryEntity As System.Windows.Forms.Button
    Friend WithEvents btnFX As System.Windows.Forms.Button
    Friend WithEvents btnGetFolderPath As System.Windows.Forms.Button
    Friend WithEvents btnGetScriptFilePath As System.Windows.Forms.Button
    Friend WithEvents btnSource As System.Windows.Forms.Button
    Friend WithEvents btnSrcPath As System.Windows.Forms.Button
    Friend WithEvents btnUserName As System.Windows.Forms.Button
    Friend WithEvents btnZip As System.Windows.Forms.Button
    Friend WithEvents lblGetAudioFolderPath As System.Windows.Forms.Label
    Friend WithEvents lblGetFolderPath As System.Windows.Forms.Label
    Friend WithEvents lblGetScriptFolderPath As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents rbtAnimateItem As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBasicItem As System.Windows.Forms.RadioButton
    Friend WithEvents rtbAdvancedFPEfile As System.Windows.Forms.RadioButton
    Friend WithEvents rtbTuto As System.Windows.Forms.RichTextBox
    Friend WithEvents txtFX As System.Windows.Forms.TextBox
    Friend WithEvents txtGetFolderPath As System.Windows.Forms.TextBox
End Class
