Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtGetMultiFolderPath As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnGetMultiFolder As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnZipBunch As System.Windows.Forms.Button
    Friend WithEvents TPresizeBunchPics As System.Windows.Forms.TabPage
    Friend WithEvents lbBunchPics As System.Windows.Forms.ListBox
    Friend WithEvents btnBunchPics As System.Windows.Forms.Button
    Friend WithEvents txtBunchPics As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PicBunchPics As System.Windows.Forms.PictureBox
    Friend WithEvents btnEntryFX As System.Windows.Forms.Button
    Friend WithEvents btnEntryAudio As System.Windows.Forms.Button
    Friend WithEvents btnEntryScript As System.Windows.Forms.Button
    Friend WithEvents ChbDeleteBinDBO As System.Windows.Forms.CheckBox
    Friend WithEvents btnSaveFPE As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutGSRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


    Private Sub OpenFPEfile()
        Dim dlg As New OpenFileDialog

        dlg.Filter = "fpe Files (FPE Files)|*.fpe"
        dlg.Title = "Open a FPE file."
        If dlg.ShowDialog = DialogResult.OK Then
            ' Loaded as plain text, so the entries are searched and replaced as raw text.
            RichTextBox1.LoadFile(dlg.FileName, RichTextBoxStreamType.PlainText)
            Me.Text = dlg.FileName
        End If
    End Sub

    Private Sub OpenFPEFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFPEFileToolStripMenuItem.Click
        TabControl1.SelectedTab = TPviewFile
        OpenFPEfile()
    End Sub
    Private Sub check_ddsFile()
        Dim ext As String
        Dim hasDds As Boolean = False
        For Each File As String In My.Computer.FileSystem.GetFiles(txtGetFolderPath.Text.Trim())
            ext = Path.GetExtension(File)
            ' A message is shown for every dds file, and the "no dds" message once, when there
            ' is none.
            If ext = ".dds" Then
                hasDds = True
                MsgBox("The file extension is " & ext)
            End If
        Next
        If Not hasDds Then
            MsgBox("There is not dds files")
        End If

    End Sub

    Private Sub rbtBasicItem_CheckedChanged(sender As Object, e As EventArgs) Handles rbtBasicItem.CheckedChanged

        ' The stored name must match a Case label in GetSearchKeys and CheckPath, or both only
        ' show the select-an-option message.
        WhoIsChecked = rbtBasicItem.Name
        btnGetScriptFilePath.Enabled = True
        btnGetFolderPath.Enabled = True
        BTNaudio.Enabled = True
        btnFX.Enabled = True

    End Sub

    Private Sub rbtAnimateItem_CheckedChanged(sender As Object, e As EventArgs) Handles rbtAnimateItem.CheckedChanged

        WhoIsChecked = rbtAnimateItem.Name
        btnGetScriptFilePath.Enabled = True
        btnGetFolderPath.Enabled = True
        BTNaudio.Enabled = True
        btnFX.Enabled = True
    End Sub

    Private Sub rtbAdvancedFPEfile_CheckedChanged(sender As Object, e As EventArgs) Handles rtbAdvancedFPEfile.CheckedChanged
        WhoIsChecked = rtbAdvancedFPEfile.Name
        btnGetScriptFilePath.Enabled = True
        btnGetFolderPath.Enabled = True
        BTNaudio.Enabled = True
        btnFX.Enabled = True
    End Sub

    Private Sub RTBcharacters_CheckedChanged(sender As Object, e As EventArgs) Handles RTBcharacters.CheckedChanged
        WhoIsChecked = RTBcharacters.Name
        btnGetScriptFilePath.Enabled = True
        btnGetFolderPath.Enabled = True
        BTNaudio.Enabled = True
        btnFX.Enabled = True
    End Sub

    Private Sub RTBthirdperson_CheckedChanged(sender As Object, e As EventArgs) Handles RTBthirdperson.CheckedChanged
        WhoIsChecked = RTBthirdperson.Name
        btnGetScriptFilePath.Enabled = True
        btnGetFolderPath.Enabled = True
        BTNaudio.Enabled = True
        btnFX.Enabled = True
    End Sub

    Private Sub RTBAmmo_CheckedChanged(sender As Object, e As EventArgs) Handles RTBAmmo.CheckedChanged
        WhoIsChecked = RTBAmmo.Name
        btnGetScriptFilePath.Enabled = True
        btnGetFolderPath.Enabled = True
        BTNaudio.Enabled = True
        btnFX.Enabled = True
    End Sub

    Private Sub RTBweapons_CheckedChanged(sender As Object, e As EventArgs) Handles RTBweapons.CheckedChanged
        WhoIsChecked = RTBweapons.Name
        btnGetScriptFilePath.Enabled = True
        btnGetFolderPath.Enabled = True
        BTNaudio.Enabled = True
        btnFX.Enabled = True
    End Sub

    Private Sub RTBvegetation_CheckedChanged(sender As Object, e As EventArgs) Handles RTBvegetation.CheckedChanged
        WhoIsChecked = RTBvegetation.Name
        btnGetScriptFilePath.Enabled = True
        btnGetFolderPath.Enabled = True
        BTNaudio.Enabled = True
        btnFX.Enabled = True
    End Sub

    Private Sub RTBmultitexture_CheckedChanged(sender As Object, e As EventArgs) Handles RTBmultitexture.CheckedChanged
        WhoIsChecked = RTBmultitexture.Name
        btnGetScriptFilePath.Enabled = True
        btnGetFolderPath.Enabled = True
        BTNaudio.Enabled = True
        btnFX.Enabled = True
    End Sub
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ReadUserNameFile()
        ' The tutorial tab is shown only when this file exists next to the program.
        Dim myFile = Application.StartupPath & "\Tutorial how to\Tutorial.rtf"
        If File.Exists(myFile) Then
            TabControl1.SelectedTab = TPtuto
            rtbTuto.LoadFile(myFile, RichTextBoxStreamType.RichText)
        End If
    End Sub
    ''' <summary>
    ''' Each key set must match text in the template that CheckPath picks for the same option, or
    ''' the replacement reports "not found". The multitexture option passes no texture key because
    ''' its branch skips the texture step.
    ''' </summary>
    Private Sub GetSearchKeys()
        Select Case WhoIsChecked
            Case "rbtBasicItem"
                isMultiTex = False
                modifyFPE("building1", "Snow_D.dds", "building1.x")

            Case "rbtAnimateItem"
                isMultiTex = False
                modifyFPE("Blue Door (Animated)", "Blue_door_D.dds", "Door_Blue.x")

            Case "rtbAdvancedFPEfile"
                isMultiTex = False
                modifyFPE("Tree 01", "tree_D.dds", "tree01.X")

            Case "RTBcharacters"
                isMultiTex = False
                modifyFPE("Combat Soldier", "reloaded3_d.dds", "masked soldier.X")

            Case "RTBthirdperson"
                isMultiTex = False
                modifyFPE("Wizard Evil", "wizard_evil_D.dds", "wizard.X")

            Case "RTBAmmo"
                isMultiTex = False
                ' These keys include relative folders, so the whole path entry is replaced by the
                ' bare file name.
                modifyFPE(".38 Cartridges (Pistol)", "gamecore\ammo\magnum\magnumammo_D.dds", "gamecore\ammo\magnum\magnumammo.X")


            Case "RTBweapons"
                isMultiTex = False
                modifyFPE("Colt 1911", "gamecore\guns\modern\colt1911\colt1911_D.dds", "gamecore\guns\modern\colt1911\colt1911.X")

            Case "RTBvegetation"
                isMultiTex = False
                modifyFPE("Tree 03 (Animated)", "tree03_D.dds", "tree03.X")

            Case "RTBmultitexture"
                isMultiTex = True
                modifyFPE("building1", "", "building1.x")

            Case Else
                MsgBox("Please, Select an option firts")

        End Select
    End Sub


    ''' <summary>
    ''' Every template lives under the desktop folder "Store items seller\FPE_Templates". With no
    ''' option chosen, fpePath keeps its earlier value.
    ''' </summary>
    Private Sub CheckPath()
        Select Case WhoIsChecked
            Case "rbtBasicItem"
                fpePath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\Store items seller\FPE_Templates\building1.fpe"
            Case "rbtAnimateItem"
                fpePath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\Store items seller\FPE_Templates\door_blue.fpe"

            Case "rtbAdvancedFPEfile"
                fpePath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\Store items seller\FPE_Templates\Tree 01.fpe"

            Case "RTBcharacters"
                fpePath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\Store items seller\FPE_Templates\Combat Soldier.fpe"

            Case "RTBthirdperson"
                fpePath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\Store items seller\FPE_Templates\Wizard Evil.fpe"

            Case "RTBAmmo"
                fpePath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\Store items seller\FPE_Templates\.38 Cartridges (Pistol).fpe"

            Case "RTBweapons"
                fpePath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\Store items seller\FPE_Templates\colt 1911.fpe"

            Case "RTBvegetation"
                fpePath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\Store items seller\FPE_Templates\Tree 03 (Animated).fpe"

            Case "RTBmultitexture"
                'here is an special fpe template for MultiTex model
                fpePath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\Store items seller\FPE_Templates\building1 multitex.fpe"

            Case Else
                MsgBox("Please, Select an option firts")

        End Select

    End Sub
    Private Sub btnGetFolderPath_Click(sender As Object, e As EventArgs) Handles btnGetFolderPath.Click
        ' Clearing isOpen lets the template load again below, which discards any earlier edits in
        ' RichTextBox1.
        If txtGetFolderPath.Text <> "" Then
            'a folder was already selected, so an Fpe file can be loaded again
            isOpen = False
        End If


        If txtUserName.Text.Trim = "" Then
            MsgBox("Please, type or select your User name according to your forum buyers panel.", MsgBoxStyle.Information, "You have not user folder")
            Exit Sub
        End If

        username = txtUserName.Text.Trim

        ' This must run before the load below so fpePath follows the option chosen now.
        CheckPath()
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()

        If (result = DialogResult.OK) Then

            folderName = FolderBrowserDialog1.SelectedPath
            txtGetFolderPath.Text = folderName

        End If


        ' The template still loads when the dialog is cancelled, as long as the file exists and is
        ' not already open.
        If IO.File.Exists(fpePath) And Not isOpen Then
            TabControl1.SelectedTab = TPviewFile
            RichTextBox1.LoadFile(fpePath, RichTextBoxStreamType.PlainText)
            isOpen = True

        End If

    End Sub
    Private Sub modifyFPE(strDesc As String, strTexture As String, strX_search As String)

        Dim fpeFile As String
        Dim foundIndex As Integer
        Dim sourceFile As String
        Dim destinationFile As String
        Dim ext As String
        Dim ddsFile As String
        Dim XFile As String
        Dim textureFile As String

        ' Nothing happens until a folder has been chosen. The files are read from the folder in
        ' this text box, whatever folder another button chose since.
        If txtGetFolderPath.TextLength > 0 Then
            folderName = txtGetFolderPath.Text.Trim

            sourceFile = ""
            destinationFile = ""
            ddsFile = ""
            fpeFile = ""
            ext = ""
            XFile = ""
            textureFile = ""

            Try

                'Look for the multitex file in the entered path and read its files.
                For Each File As String In My.Computer.FileSystem.GetFiles(folderName)
                    ext = Path.GetExtension(File) 'we will use this varible in some lines
                    ' As in the move loop below, the extension's case does not matter, so "model.X"
                    ' and "skin_D.DDS" are read too.
                    If LCase(ext) = ".fpe" Then
                        'As we know, there is almost four files by folder, first only one fpe file; for this reason we look for one here.
                        fpeFile = My.Computer.FileSystem.GetName(File)


                    ElseIf LCase(ext) = ".x" Then 'note: "FindFiles" does not seem to support searches with wildcards in the extension.


                        XFile = My.Computer.FileSystem.GetName(File)

                        ' Strips the two-character ".x", so "chair.x" gives "chair".
                        rootFolderName = XFile.Remove(XFile.Length - 2, 2)

                    ElseIf LCase(ext) = ".dds" Then
                        'Now, we look for dds files
                        ddsFile = My.Computer.FileSystem.GetName(File)

                        ' Only a texture whose name ends in "_D" (case-sensitive) is used. With
                        ' several, the last one listed wins. With none, textureFile stays empty
                        ' and the template's texture entry is replaced by an empty string.
                        If Path.GetFileNameWithoutExtension(ddsFile).EndsWith("_D") Then

                            textureFile = ddsFile
                        End If


                    ElseIf ext = ".bmp" Then

                    End If
                Next

                'Now, dod Replacements, by searching KEY words.
                If Not isMultiTex Then

                    'Replace the FPE files
                    Dim startIndex As Integer = 0
                    ' Find returns the first whole-word match, or -1 when there is none. Each match
                    ' is selected before SelectedText is assigned (Mono's Find does not select it),
                    ' so only that match is replaced and later copies of the key stay as they were.
                    foundIndex = RichTextBox1.Find(strDesc, startIndex, RichTextBox1.Text.Length, RichTextBoxFinds.WholeWord)

                    'Handle wrong input in search text
                    If foundIndex = -1 Then
                        MsgBox("Text not found")
                        ' This not-found case and a failure below leave the method, so the move
                        ' loop is skipped. The other not-found cases just warn, and the files are
                        ' still moved.
                        Exit Sub
                    Else
                        ' Cuts the four-character ".fpe", so "chair.fpe" becomes "chair". If the
                        ' folder held no .fpe file, fpeFile is empty, Remove throws, and the Catch
                        ' shows the wrong-folder message and moves nothing.
                        RichTextBox1.Select(foundIndex, strDesc.Length)
                        RichTextBox1.SelectedText = fpeFile.Remove(fpeFile.Length - 4, 4)
                    End If

                    'Replace the Xfile and rename the folders file.
                    Dim startIndex2 As Integer = 0
                    Dim foundIndex2 As Integer = RichTextBox1.Find(strX_search, startIndex2, RichTextBox1.Text.Length, RichTextBoxFinds.WholeWord)

                    'Handle wrong input in search text
                    If foundIndex2 = -1 Then
                        MsgBox("Text not found")

                    Else
                        RichTextBox1.Select(foundIndex2, strX_search.Length)
                        RichTextBox1.SelectedText = XFile
                    End If


                    'Replace the Texture file 
                    Dim startIndex3 As Integer = 0
                    Dim foundIndex3 As Integer = RichTextBox1.Find(strTexture, startIndex3, RichTextBox1.Text.Length, RichTextBoxFinds.WholeWord)

                    'Handle wrong input in search text
                    If foundIndex3 = -1 Then
                        MsgBox("Text1 not found")
                    Else
                        RichTextBox1.Select(foundIndex3, strTexture.Length)
                        RichTextBox1.SelectedText = textureFile
                    End If
                Else
                    'there is no dds file due to a multitex file
                    Dim startIndex As Integer = 0
                    foundIndex = RichTextBox1.Find(strDesc, startIndex, RichTextBox1.Text.Length, RichTextBoxFinds.WholeWord)

                    'Handle wrong input in search text
                    If foundIndex = -1 Then
                        MsgBox("Text not found")

                    Else
                        'Replace by the new file names.
                        RichTextBox1.Select(foundIndex, strDesc.Length)
                        RichTextBox1.SelectedText = fpeFile.Remove(fpeFile.Length - 4, 4)

                    End If

                    'Replace the Xfile and rename the folders file.
                    Dim startIndex2 As Integer = 0
                    Dim foundIndex2 As Integer = RichTextBox1.Find(strX_search, startIndex2, RichTextBox1.Text.Length, RichTextBoxFinds.WholeWord)

                    'Handle wrong input in search text
                    If foundIndex2 = -1 Then
                        MsgBox("Text not found")

                    Else
                        ' The multitexture template takes the model name without its ".x", while
                        ' the other branch writes the full file name.
                        RichTextBox1.Select(foundIndex2, strX_search.Length)
                        RichTextBox1.SelectedText = XFile.Remove(XFile.Length - 2, 2)
                    End If

                End If

            Catch ex As Exception
                'If the path  is wrong, we catch the error message here.
                MsgBox("Please select correct folder, such as, entitybank", MsgBoxStyle.Information, "Select the correct folder")
                Exit Sub

            End Try
            'Now, we have to move the files into an entitybank folder
            For Each File As String In My.Computer.FileSystem.GetFiles(folderName)

                ext = Path.GetExtension(File)
                sourceFile = folderName & "\" & Path.GetFileName(File)

                ' The destination is an "entitybank" subfolder inside the chosen folder, keeping
                ' the same file name.
                destinationFile = folderName & "\entitybank\" & Path.GetFileName(File)

                If LCase(ext) = ".fpe" Then
                    My.Computer.FileSystem.MoveFile(sourceFile, destinationFile)

                ElseIf LCase(ext) = ".x" Then 'note: "FindFiles" does not seem to support searches with wildcards in the extension.
                    My.Computer.FileSystem.MoveFile(sourceFile, destinationFile)

                ElseIf LCase(ext) = ".dds" Then
                    My.Computer.FileSystem.MoveFile(sourceFile, destinationFile)

                ElseIf LCase(ext) = ".bmp" Then
                    My.Computer.FileSystem.MoveFile(sourceFile, destinationFile)
                ElseIf (LCase(ext) = ".bin" Or LCase(ext) = ".dbo") AndAlso ChbDeleteBinDBO.Checked = True Then
                    ' Runs only when the checkbox is ticked. The .bin and .dbo files go to the
                    ' Recycle Bin through the system dialogs instead of being deleted outright; a
                    ' file whose dialog is cancelled stays.
                    My.Computer.FileSystem.DeleteFile(File, Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin, Microsoft.VisualBasic.FileIO.UICancelOption.DoNothing)

                End If

            Next


        End If

    End Sub


End Class
