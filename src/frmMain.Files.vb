' Prepares store items. Script, audio and effect files are moved into per-user bank folders, and
' the placeholder names in the editor text are rewritten to match. The handlers also load and save
' that text, resize images to 150x150 and 1000x563 JPEGs, copy bank folders to the desktop and zip
' item folders. The handlers share state through fields: username is set only when a
' folder-selection button runs with a user name, folderName holds the last folder chosen by most
' browse buttons, and isOpen stops the fpe file being reloaded over edits. In the batch flow,
' btnGetMultiFolder fills ListBox1 and ListBox2 and copies the banks, and btnZipBunch then relies
' on ListBox1 to zip each item folder.
Imports Ionic.Zip
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigned only in btnGetScriptFilePath_Click and BTNaudio_Click, so checkLua, checkAudio and
    ''' checkFX use the name that was in the box at the last such click. Before any such click it is
    ''' Nothing, which concatenates as an empty string, e.g. "scriptbank\\door.lua".
    ''' </summary>
    Dim username As String
    Dim bunchOfDirsScriptPath As String
    ''' <summary>
    ''' Set by the file dialogs even when they are cancelled, in which case they hold the dialog's
    ''' previous FileName or an empty string.
    ''' </summary>
    Public strSource As String
    Public strDestination As String
    ''' <summary>
    ''' Kept beside the executable; btnUserName_Click overwrites it and ReadUserNameFile reads all
    ''' of it back into the user name box.
    ''' </summary>
    Private myPath As String = Application.StartupPath & "\UserName.txt"
    ''' <summary>
    ''' False by default, so the first folder selection loads the fpe file; any later selection made
    ''' while the folder box already holds text resets it and reloads the file over the editor.
    ''' </summary>
    Dim isOpen As Boolean
    Dim folderName As String
    Dim fpePath As String
    Dim WhoIsChecked As String
    Dim isMultiTex As Boolean
    Dim rootFolderName As String

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can bind to these controls.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TP_items As System.Windows.Forms.TabPage
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents TPviewFile As System.Windows.Forms.TabPage
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtAudio As System.Windows.Forms.TextBox
    Friend WithEvents txtGetScriptFilePath As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents RTBimage1000 As System.Windows.Forms.RadioButton
    Friend WithEvents RTBimage150 As System.Windows.Forms.RadioButton
    Friend WithEvents txtDest As System.Windows.Forms.TextBox
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtDestPath As System.Windows.Forms.TextBox
    Friend WithEvents txtSrcPath As System.Windows.Forms.TextBox


    Private Sub checkLua(strCheck As String)

        ' With no folder in the box nothing is moved and the editor text is left unchanged.
        If txtGetScriptFilePath.TextLength <= 0 Then
            Exit Sub
        End If
        ' The scripts are taken from the folder shown, whatever folder another button chose since.
        folderName = txtGetScriptFilePath.Text.Trim

        Dim ScriptName As String = ""
        Dim ext1 As String = ""
        Dim newplace As String = ""
        Dim dest1 As String = ""


        Try
            ' The bank folder is created inside the per-subfolder loop, so it is made only when
            ' the chosen folder already has at least one subfolder; with none the body never runs.
            For Each foundDir As String In My.Computer.FileSystem.GetDirectories(folderName)
                If My.Computer.FileSystem.DirectoryExists(folderName & "\scriptbank") = False Then
                    My.Computer.FileSystem.CreateDirectory(folderName & "\scriptbank")
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Only files directly in the folder are scanned; GetFiles returns a fixed array, so moving
        ' files during the loop does not disturb it.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(folderName)

            ext1 = Path.GetExtension(foundFile)
            newplace = folderName + "\" + Path.GetFileName(foundFile)

            dest1 = folderName & "\scriptbank\" & username & "\" & Path.GetFileName(foundFile)

            If LCase(ext1) = ".lua" Then

                ScriptName = username & "\" & My.Computer.FileSystem.GetName(foundFile)
                ' Find gives the first whole-word match counted from the start, which is selected
                ' and replaced through SelectedText, so each .lua file uses up one occurrence
                ' of strCheck, e.g. user "bob" and "door.lua" give "bob\door.lua".
                Dim index As Integer = RichTextBox1.Find(strCheck, 0, RichTextBox1.Text.Length, RichTextBoxFinds.WholeWord)

                ' MoveFile does not overwrite, so a file of the same name already under
                ' scriptbank\<user> throws; this loop is outside the Try, so the exception leaves
                ' checkLua with the match not replaced.
                My.Computer.FileSystem.MoveFile(newplace, dest1)

                If index <> -1 Then
                    RichTextBox1.Select(index, strCheck.Length)
                    RichTextBox1.SelectedText = ScriptName
                End If

            End If
        Next

    End Sub

    Private Sub checkAudio(strCheck As String, strCheck1 As String)

        ' As in checkLua, an empty folder box makes the click do nothing.
        If txtAudio.TextLength <= 0 Then
            Exit Sub
        End If
        folderName = txtAudio.Text.Trim
        Dim AudioName As String = ""
        Dim ext1 As String = ""
        Dim newplace As String = ""
        Dim dest1 As String = ""
        Try
            For Each foundDir As String In My.Computer.FileSystem.GetDirectories(folderName)
                If My.Computer.FileSystem.DirectoryExists(folderName & "\audiobank") = False Then
                    My.Computer.FileSystem.CreateDirectory(folderName & "\audiobank")
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Each .wav or .ogg file is moved before the text is searched, so a failing move leaves
        ' both placeholders untouched for that file.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(folderName)

            ext1 = Path.GetExtension(foundFile)

            If LCase(ext1) = ".wav" Or LCase(ext1) = ".ogg" Then
                AudioName = username & "\" & My.Computer.FileSystem.GetName(foundFile)
                newplace = folderName + "\" + Path.GetFileName(foundFile)

                dest1 = folderName & "\audiobank\" & username & "\" & Path.GetFileName(foundFile)

                My.Computer.FileSystem.MoveFile(newplace, dest1)
                ' A single file name fills the first match of both placeholders. For example, with
                ' "a.wav" then "b.ogg", the first file turns both "default.wav" and "default1.wav"
                ' into "bob\a.wav". The second file then finds no further match unless more
                ' occurrences remain.
                Dim index As Integer = RichTextBox1.Find(strCheck, 0, RichTextBox1.Text.Length, RichTextBoxFinds.WholeWord)
                If index <> -1 Then
                    RichTextBox1.Select(index, strCheck.Length)
                    RichTextBox1.SelectedText = AudioName
                End If

                Dim index1 As Integer = RichTextBox1.Find(strCheck1, 0, RichTextBox1.Text.Length, RichTextBoxFinds.WholeWord)
                If index1 <> -1 Then
                    RichTextBox1.Select(index1, strCheck1.Length)
                    RichTextBox1.SelectedText = AudioName
                End If

            End If
        Next

    End Sub

    Private Sub checkFX(strCheck As String)

        If txtFX.TextLength <= 0 Then
            Exit Sub
        End If
        folderName = txtFX.Text.Trim

        ' No bank folder is created here, and unlike the other two checks this loop has no Try
        ' around it.
        For Each foundFile As String In My.Computer.FileSystem.GetFiles(folderName)
            If LCase(Path.GetExtension(foundFile)) = ".fx" Then
                ' As checkLua does for a .lua file: the file goes under effectbank\<user> and the
                ' first whole-word match of strCheck becomes <user>\<file>.
                Dim index As Integer = RichTextBox1.Find(strCheck, 0, RichTextBox1.Text.Length, RichTextBoxFinds.WholeWord)
                My.Computer.FileSystem.MoveFile(foundFile, folderName & "\effectbank\" & username & "\" & Path.GetFileName(foundFile))
                If index <> -1 Then
                    RichTextBox1.Select(index, strCheck.Length)
                    RichTextBox1.SelectedText = username & "\" & Path.GetFileName(foundFile)
                End If
            End If
        Next

    End Sub

    ' The keys are the entries that every template in FPE_Templates holds for these rows.
    Private Sub btnEntryEntity_Click(sender As Object, e As EventArgs) Handles btnEntryEntity.Click
        GetSearchKeys()
    End Sub

    Private Sub btnEntryScript_Click(sender As Object, e As EventArgs) Handles btnEntryScript.Click
        checkLua("default.lua")
    End Sub

    Private Sub btnEntryAudio_Click(sender As Object, e As EventArgs) Handles btnEntryAudio.Click
        checkAudio("default.wav", "default1.wav")
    End Sub

    Private Sub btnEntryFX_Click(sender As Object, e As EventArgs) Handles btnEntryFX.Click
        checkFX("default.fx")
    End Sub

    Public Sub SaveMyFile()

        ' Saving is refused unless the text starts with ";header"; the test is case-sensitive, so
        ' ";Header" is refused too.
        If RichTextBox1.Text = "" Or Not RichTextBox1.Text.StartsWith(";header") Then
            Exit Sub
        End If

        Dim mySaveFileDialog As SaveFileDialog = New SaveFileDialog()
        mySaveFileDialog.DefaultExt = "*.fpe"
        mySaveFileDialog.Filter = "fpe Files|*.fpe"
        ' folderName is the last folder chosen by any browse button or check routine, so the
        ' dialog opens wherever that was.
        mySaveFileDialog.InitialDirectory = folderName

        ' If user presses OK, save file.
        If mySaveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK And mySaveFileDialog.FileName.Length > 0 Then
            RichTextBox1.SaveFile(mySaveFileDialog.FileName, RichTextBoxStreamType.PlainText)
        End If

    End Sub

    Private Sub SaveFPEFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveFPEFileToolStripMenuItem.Click, btnSaveFPE.Click
        SaveMyFile()
    End Sub


    Private Sub btnGetScriptFilePath_Click(sender As Object, e As EventArgs) Handles btnGetScriptFilePath.Click

        ' A folder already in the box marks the fpe file as not open, so this selection reloads it
        ' and discards unsaved edits in the editor.
        If txtGetScriptFilePath.Text <> "" Then
            isOpen = False
        End If
        ' With an empty user name the click does nothing at all, not even the dialog.
        If Not (txtUserName.Text.Trim = "") Then

            username = txtUserName.Text.Trim

            CheckPath() ' set path to open fpe file
            ' Show the FolderBrowserDialog.
            Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()
            ' Put selected folder path into textbox
            If (result = DialogResult.OK) Then
                folderName = FolderBrowserDialog1.SelectedPath
                txtGetScriptFilePath.Text = folderName
            End If

            ' This runs whether or not the dialog was confirmed, so cancelling can still load the
            ' fpe file when isOpen is False.
            If File.Exists(fpePath) = True And isOpen = False Then
                TabControl1.SelectedTab = TPviewFile
                RichTextBox1.LoadFile(fpePath, RichTextBoxStreamType.PlainText)
                isOpen = True
            End If
        End If

    End Sub

    Private Sub BTNaudio_Click(sender As Object, e As EventArgs) Handles BTNaudio.Click, btnFX.Click

        ' The effect row's "Select folder" shares this handler and fills its own box.
        Dim txtFolder As TextBox = If(sender Is btnFX, txtFX, txtAudio)
        If txtFolder.Text <> "" Then
            isOpen = False
        End If

        If Not (txtUserName.Text.Trim = "") Then

            username = txtUserName.Text.Trim

            CheckPath() ' set path to open fpe file
            ' Show the FolderBrowserDialog.
            Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()
            ' Put selected folder path into textbox
            If (result = DialogResult.OK) Then
                folderName = FolderBrowserDialog1.SelectedPath
                txtFolder.Text = folderName
            End If

            If File.Exists(fpePath) = True And isOpen = False Then
                TabControl1.SelectedTab = TPviewFile
                RichTextBox1.LoadFile(fpePath, RichTextBoxStreamType.PlainText)
                isOpen = True
            End If
        End If

    End Sub

    Private Sub btnUserName_Click(sender As Object, e As EventArgs) Handles btnUserName.Click

        If Not txtUserName.Text = String.Empty Then
            ' Passing False for append replaces the whole file with the current box text,
            ' untrimmed.
            My.Computer.FileSystem.WriteAllText(myPath, txtUserName.Text, False)
        Else
            MsgBox("Please, enter store user name, before do nothing", vbInformation, "Enter store user name first")
            Exit Sub
        End If

    End Sub
    Private Sub ReadUserNameFile()
        If File.Exists(myPath) Then
            Try
                Dim strContent As String = My.Computer.FileSystem.ReadAllText(myPath)
                ' The content is put in the box as read, including any trailing line break; the
                ' handlers that use it trim it.
                txtUserName.Text = strContent
            Catch ex As Exception
                MsgBox("The file could not be read:")
                MsgBox(ex.Message)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Requested sizes are first clamped to the source's size, then a zero side is derived from the
    ''' other. For example, a 1600x900 source asked for 1000x0 gives a height of 900*1000/1600 =
    ''' 562.5, truncated by Fix to 562. When both sides are given, the aspect ratio is not kept:
    ''' 150x150 stays 150x150. A 300x200 source asked for 1000x563 is clamped to 300x200. The output
    ''' is always written as JPEG, whatever the extension, and is then shown in PictureBox1.
    ''' </summary>
    Public Function ImageResize(strImageSrcPath As String, strImageDesPath As String, _
                                Optional intWidth As Integer = 0, Optional intHeight As Integer = 0) As String
        ' A missing source returns vbNullString and leaves the preview as it was.
        If File.Exists(strImageSrcPath) = False Then
            Return vbNullString
        End If
        Dim imgThumbs As Image = Image.FromFile(strImageSrcPath)
        If intWidth > imgThumbs.Width Then
            intWidth = imgThumbs.Width
        End If
        If intHeight > imgThumbs.Height Then
            intHeight = imgThumbs.Height
        End If

        If intWidth = 0 And intHeight = 0 Then
            intWidth = imgThumbs.Width
            intHeight = imgThumbs.Height
        ElseIf intHeight = 0 And intWidth <> 0 Then
            intHeight = Fix((imgThumbs.Height * intWidth) / imgThumbs.Width)
        ElseIf intWidth = 0 And intHeight <> 0 Then
            intWidth = Fix((imgThumbs.Width * intHeight) / imgThumbs.Height)

        End If

        Dim bmp As New Bitmap(imgThumbs, intWidth, intHeight)

        ' Image.FromFile keeps the source file open until it is disposed, so this must come before
        ' the delete below when source and destination are the same path.
        imgThumbs.Dispose()
        imgThumbs = Nothing
        ' The preview holds the last output open, so it is released before any file is replaced.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Nothing

        ' The comparison is an exact string match, so two spellings of the same path are treated
        ' as different files.
        If strImageSrcPath = strImageDesPath Then
            File.Delete(strImageSrcPath)
        End If

        bmp.Save(strImageDesPath, Imaging.ImageFormat.Jpeg)
        bmp.Dispose()
        PictureBox1.Image = Image.FromFile(strImageDesPath)

        Return strImageDesPath

    End Function

    Private Sub btnSource_Click(sender As Object, e As EventArgs) Handles btnSource.Click
        With OpenFileDialog1
            ' The dialog result is ignored; a cancel keeps whatever FileName the dialog held
            ' before.
            .ShowDialog()
            strSource = .FileName
            txtSource.Text = strSource
        End With
    End Sub

    Private Sub btnDestination_Click(sender As Object, e As EventArgs) Handles btnDestination.Click
        ' show file dialog, get selected file name.
        With SaveFileDialog1
            .ShowDialog()
            strDestination = .FileName
            txtDest.Text = strDestination
        End With
    End Sub

    Private Sub ButtonResize_Click(sender As Object, e As EventArgs) Handles ButtonResize.Click
        Try
            ' process source and destination file.
            If (strSource <> Nothing) And (strDestination <> Nothing) Then
                ' Both sides are passed, so after clamping the image is stretched to exactly these
                ' sizes when the source is large enough.
                If RTBimage150.Checked Then                                    ' Resize image to 150 x 150 px
                    ImageResize(strSource, strDestination, 150, 150)
                ElseIf RTBimage1000.Checked Then                                    ' Resize image to 1000 x 563 px
                    ImageResize(strSource, strDestination, 1000, 563)
                Else
                    MsgBox("Please, before select an option size", MsgBoxStyle.Critical)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    'Zip and finish

    Private Sub DoSave()

        ' The whole source folder is added, including its subfolders.
        Dim sourcePath As String = txtSrcPath.Text.Trim
        Dim zipPath As String = txtDestPath.Text.Trim
        ' A destination picked as a folder gets an archive named after the source folder.
        If Directory.Exists(zipPath) Then zipPath = zipPath & "\" & Path.GetFileName(sourcePath) & ".zip"

        Try
            ' Using disposes the archive object even when saving throws; the error is reported and
            ' not passed on.
            Using zip As ZipFile = New ZipFile()
                zip.AddDirectory(sourcePath)
                zip.Save(zipPath)
            End Using
        Catch exc1 As Exception
            MessageBox.Show(String.Format("Exception while zipping: {0}", exc1.Message))
        End Try

    End Sub

    Private Sub btnZip_Click(sender As Object, e As EventArgs) Handles btnZip.Click

        ' Or evaluates both tests; either box left empty stops the zip before DoSave runs.
        If txtSrcPath.Text = "" Or txtDestPath.Text = "" Then
            MsgBox("Please enter source and destiation paths, before do nothing", vbInformation, "Enter source and destiation paths")
            Exit Sub
        End If
        DoSave()


    End Sub

#Region "Zip and finish a bunch of folders"
    Private Sub btnSrcPath_Click(sender As Object, e As EventArgs) Handles btnSrcPath.Click
        ' Show the FolderBrowserDialog.
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()
        ' Put selected folder path into textbox
        If (result = DialogResult.OK) Then
            ' folderName is shared, so browsing here also changes where SaveMyFile's dialog opens.
            folderName = FolderBrowserDialog1.SelectedPath
            txtSrcPath.Text = folderName
        End If
    End Sub

    Private Sub btnDestPath_Click(sender As Object, e As EventArgs) Handles btnDestPath.Click
        ' Show the FolderBrowserDialog.
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()
        ' Put selected folder path into textbox
        If (result = DialogResult.OK) Then
            folderName = FolderBrowserDialog1.SelectedPath
            txtDestPath.Text = folderName
        End If
    End Sub

    Private Sub btnGetMultiFolder_Click(sender As Object, e As EventArgs) Handles btnGetMultiFolder.Click

        Dim userNameText As String = txtUserName.Text.Trim
        ' The placeholder text is written into the box, so clicking again without typing a name is
        ' refused in the same way.
        If userNameText = String.Empty Or userNameText = "Enter store user name here" Then
            MsgBox("Please enter store user name, before do nothing", vbInformation, "Enter store user name")
            TabControl1.SelectTab(TP_items)
            txtUserName.Text = "Enter store user name here"
            txtUserName.SelectAll()
            Exit Sub
        End If
        Dim newplace As String
        ' create folders tree
        Dim pathParts As String()
        ' Show the FolderBrowserDialog.
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()
        newplace = ""
        ' Put selected folder path into textbox
        If (result = DialogResult.OK) Then
            folderName = FolderBrowserDialog1.SelectedPath
            txtGetMultiFolderPath.Text = folderName
        End If
        ' check if user put path into textbox
        Dim pathInTextbox As String
        ' If the dialog is cancelled but the box already holds a path, the run goes on with the
        ' path in the box.
        If txtGetMultiFolderPath.Text.Trim = "" Then Exit Sub
        pathInTextbox = txtGetMultiFolderPath.Text.Trim

        Dim itemFolderName As String = ""
        Dim subDirs = ""
        Dim sorDir = ""


        ' list the item folders
        Dim drInfo As System.IO.DirectoryInfo
        ' Both lists start empty, so running this again lists only the folders chosen now.
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ' The chosen folder's direct subfolders are the item folders; only their own direct
        ' subfolders are examined below.
        For Each foundsubDir As String In System.IO.Directory.GetDirectories(pathInTextbox)
            subDirs = foundsubDir
            ListBox1.Items.Add(subDirs)
        Next
        For Each item In ListBox1.Items
            For Each foundsorDir As String In System.IO.Directory.GetDirectories(item)
                sorDir = foundsorDir
                ' get the item folder name from the directory path
                pathParts = sorDir.Split(Path.DirectorySeparatorChar)
                ' The second-to-last part is the item folder. For example,
                ' "C:\in\crate\scriptbank" gives "crate".
                itemFolderName = pathParts(pathParts.Length - 2)

                'if this folder not yet exists
                If My.Computer.FileSystem.DirectoryExists(itemFolderName) = False Then
                    My.Computer.FileSystem.CreateDirectory(itemFolderName)
                End If


                'make folders tree respect to subDir name
                drInfo = New System.IO.DirectoryInfo(sorDir)
                ' Audio, effect and script banks are copied into a subfolder named after the user,
                ' and the entity bank is copied without one. For example, "C:\in\crate\audiobank"
                ' goes to "Desktop\Store items ready\crate\audiobank\bob".
                Select Case drInfo.Name
                    Case "audiobank"
                        newplace = My.Computer.FileSystem.SpecialDirectories.Desktop + "\Store items ready\" + itemFolderName + "\" + drInfo.Name + "\" + txtUserName.Text.Trim
                    Case "entitybank"
                        newplace = My.Computer.FileSystem.SpecialDirectories.Desktop + "\Store items ready\" + itemFolderName + "\" + drInfo.Name
                    Case "effectbank"
                        newplace = My.Computer.FileSystem.SpecialDirectories.Desktop + "\Store items ready\" + itemFolderName + "\" + drInfo.Name + "\" + txtUserName.Text.Trim
                    Case "scriptbank"
                        newplace = My.Computer.FileSystem.SpecialDirectories.Desktop + "\Store items ready\" + itemFolderName + "\" + drInfo.Name + "\" + txtUserName.Text.Trim
                        bunchOfDirsScriptPath = My.Computer.FileSystem.SpecialDirectories.Desktop + "\Store items ready\" + itemFolderName + "\" + drInfo.Name + "\" + txtUserName.Text.Trim + "\" + drInfo.Name
                    Case Else
                        ' A subfolder that is none of the banks is neither listed nor copied.
                        Continue For
                End Select
                ' Only bank folders are added to ListBox2, so btnZipBunch's check that both lists
                ' are non-empty means at least one bank was found.
                ListBox2.Items.Add(sorDir)

                CreateEntityDirBunch(sorDir, newplace)

            Next
        Next

    End Sub

    Private Sub CreateEntityDirBunch(ByRef dirname As String, ByRef dirPath As String)

        Try
            ' The bank's contents are copied into dirPath, which is created when missing; passing
            ' True overwrites files already there. A failure is reported and the loop goes on with
            ' the next folder.
            My.Computer.FileSystem.CopyDirectory(dirname, dirPath, True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Empties each listed bank folder of its subfolders, recursively; files lying directly in a
    ''' bank folder are kept.
    ''' </summary>
    Private Sub deleteDirs()
        ' delete directories from pathToFolder
        Dim subDir = Nothing
        Dim sorDir = ""
        ' One Try wraps both loops, so the first failure stops the deletion of all remaining
        ' folders.
        Try
            For Each subDir In ListBox2.Items
                For Each sorDir In System.IO.Directory.GetDirectories(subDir)
                    System.IO.Directory.Delete(sorDir, True)
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnZipBunch_Click(sender As Object, e As EventArgs) Handles btnZipBunch.Click
        ' Both lists are filled only by btnGetMultiFolder_Click, so that must run first in this
        ' session.
        If ListBox1.Items.Count <= 0 Or ListBox2.Items.Count <= 0 Then
            MsgBox("Please Select folder, before do nothing", vbInformation, "Select folder")
            Exit Sub
        End If
        ' zip and save
        Dim itString = Nothing
        Dim sorResult As String = ""
        Dim zipResult As String = ""
        Dim sorResult1 As String
        Dim zipResult1 As String
        Dim pathParts As String()
        Try

            ' The archives are made from the item folders in ListBox1 as found on disk, not from
            ' the copies on the desktop.
            For Each itString In ListBox1.Items
                sorResult = itString
                pathParts = itString.Split(Path.DirectorySeparatorChar)
                sorResult1 = pathParts(pathParts.Length - 1)
                zipResult1 = pathParts(pathParts.Length - 1)
                ' Cuts off the last path part, then the separator before it. For example,
                ' "C:\in\crate" gives "C:\in\" and then "C:\in", so the archive becomes
                ' "C:\in\crate.zip", beside the folder.
                sorResult = sorResult.Remove(Len(sorResult) - Len(sorResult1), Len(sorResult1))
                ' trim ended "\" sign
                sorResult = sorResult.Remove(Len(sorResult) - 1, 1)

                zipResult = sorResult + "\" + zipResult1 + ".zip"
                ' Run zip finish code
                DoSaveBunch(itString, zipResult)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Zip errors are caught here, so one failed item is reported and the outer loop moves on to
    ''' the next one.
    ''' </summary>
    Private Sub DoSaveBunch(ByVal startPath As String, ByVal zipPath As String)
        Try
            Using zip As ZipFile = New ZipFile()
                zip.AddDirectory(startPath)
                zip.Save(zipPath)
            End Using
        Catch exc1 As Exception
            MessageBox.Show(String.Format("Exception while zipping: {0}", exc1.Message))
        End Try
    End Sub

    Private Sub btnBunchPics_Click(sender As Object, e As EventArgs) Handles btnBunchPics.Click
        ' The wait cursor is restored at the end even after an error, because the Try catches
        ' everything inside.
        Me.Cursor = Cursors.WaitCursor
        ' The list is cleared before the dialog opens, so cancelling leaves it empty.
        lbBunchPics.Items.Clear()
        ' Show the FolderBrowserDialog.
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()

        ' Put selected folder path into textbox
        If (result = DialogResult.OK) Then
            folderName = FolderBrowserDialog1.SelectedPath
            txtBunchPics.Text = folderName
            ' create thumbs and 1000 x 563 px pictures
            Dim newPlace1 As String
            Dim newPlace2 As String
            Dim subDirName As String
            Dim pathParts() As String
            Try
                For Each subDir As String In System.IO.Directory.GetDirectories(folderName)
                    ' GetFiles returns a fixed array, so outputs written during this loop are not
                    ' picked up in this run; in the next one they are skipped by name.
                    For Each subDirFile As String In System.IO.Directory.GetFiles(subDir)
                        ' Only names ending in lower-case ".jpg" directly inside each subfolder,
                        ' other than the two outputs, are used.
                        If subDirFile.EndsWith(".jpg") And Not subDirFile.EndsWith("_150x150.jpg") And Not subDirFile.EndsWith("_1000x563.jpg") Then
                            ' get folder name
                            pathParts = subDirFile.Split(Path.DirectorySeparatorChar)
                            ' The outputs are named after the subfolder, not after the image. For
                            ' example, "C:\pics\crate\photo.jpg" gives "crate_150x150.jpg" and
                            ' "crate_1000x563.jpg" in the same folder. With several photos in one
                            ' subfolder, each overwrites the same two outputs, and the last one in
                            ' GetFiles order remains.
                            subDirName = pathParts(pathParts.Length - 2)
                            lbBunchPics.Items.Add(subDirFile)
                            newPlace1 = subDir & Path.DirectorySeparatorChar & subDirName & "_150x150.jpg"
                            newPlace2 = subDir & Path.DirectorySeparatorChar & subDirName & "_1000x563.jpg"
                            ' This message box appears for every image and blocks the loop until
                            ' it is closed.
                            MsgBox(newPlace1 + " - " + newPlace2)

                            ImageResizeBunch(subDirFile, newPlace1, 150, 150)
                            ImageResizeBunch(subDirFile, newPlace2, 1000, 563)
                        End If
                    Next
                Next
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Uses the same clamping, aspect and JPEG rules as ImageResize, but does not touch any
    ''' preview.
    ''' </summary>
    Public Function ImageResizeBunch(strImageSrcPath As String, strImageDesPath As String, _
                              Optional intWidth As Integer = 0, Optional intHeight As Integer = 0) As String
        If File.Exists(strImageSrcPath) = False Then
            Return vbNullString
        End If
        Dim imgThumbs As Image = Image.FromFile(strImageSrcPath)
        If intWidth > imgThumbs.Width Then
            intWidth = imgThumbs.Width
        End If
        If intHeight > imgThumbs.Height Then
            intHeight = imgThumbs.Height
        End If

        If intWidth = 0 And intHeight = 0 Then
            intWidth = imgThumbs.Width
            intHeight = imgThumbs.Height
        ElseIf intHeight = 0 And intWidth <> 0 Then
            intHeight = Fix((imgThumbs.Height * intWidth) / imgThumbs.Width)
        ElseIf intWidth = 0 And intHeight <> 0 Then
            intWidth = Fix((imgThumbs.Width * intHeight) / imgThumbs.Height)

        End If

        Dim bmp As New Bitmap(imgThumbs, intWidth, intHeight)

        ' Disposing here releases the source file, which the delete below relies on when the
        ' source is also the destination.
        imgThumbs.Dispose()
        imgThumbs = Nothing

        ' As in ImageResize, a source overwritten in place is deleted first, and only after its
        ' handle has been released.
        If strImageSrcPath = strImageDesPath Then
            File.Delete(strImageSrcPath)
        End If

        bmp.Save(strImageDesPath, Imaging.ImageFormat.Jpeg)
        bmp.Dispose()

        Return strImageDesPath

    End Function

#End Region

    Private Sub lbBunchPics_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbBunchPics.SelectedIndexChanged
        If lbBunchPics.SelectedItem IsNot Nothing Then
            ' The shown picture keeps its file open while displayed; the one shown before is released.
            Dim shownBefore As Image = PicBunchPics.Image
            ' The new image is loaded before the old one is disposed, so a failed load leaves the
            ' previous picture shown.
            PicBunchPics.Image = Image.FromFile(CStr(lbBunchPics.SelectedItem))
            If shownBefore IsNot Nothing Then shownBefore.Dispose()
        End If

    End Sub
    ' open rtf file or txt file
    Private Sub OpenRTFOrTXTFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenRTFOrTXTFileToolStripMenuItem.Click

        Dim myOpenFileDialog As OpenFileDialog = New OpenFileDialog()
        myOpenFileDialog.Filter = "rtf Files (RTF Files)|*.rtf|txt Files (TXT Files)|*.txt"
        myOpenFileDialog.Title = "Open a RTF or TXT file."

        If myOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The extension test is case-sensitive, so a name ending in ".RTF" or in any other
            ' extension is ignored, and the editor and title stay unchanged.
            If myOpenFileDialog.FileName.EndsWith(".rtf") Then
                RichTextBox1.LoadFile(myOpenFileDialog.FileName, RichTextBoxStreamType.RichText)
                Me.Text = myOpenFileDialog.FileName
                TabControl1.SelectedTab = TPviewFile
            ElseIf myOpenFileDialog.FileName.EndsWith(".txt") Then
                RichTextBox1.LoadFile(myOpenFileDialog.FileName, RichTextBoxStreamType.PlainText)
                Me.Text = myOpenFileDialog.FileName
                TabControl1.SelectedTab = TPviewFile
            End If
        End If

    End Sub
    ' save rtf file or txt file
    Private Sub SaveRTFOrTXTFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveRTFOrTXTFileToolStripMenuItem.Click

        Dim mySaveFileDialog As SaveFileDialog = New SaveFileDialog()
        mySaveFileDialog.Filter = "rtf Files (RTF Files)|*.rtf|txt Files (TXT Files)|*.txt"
        mySaveFileDialog.Title = "Save a RTF or TXT file."

        If mySaveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            SaveRTFOrTXTFile(mySaveFileDialog.FileName)
        End If

    End Sub

    Friend Sub SaveRTFOrTXTFile(fileName As String)
        ' As in opening, the extension test is case-sensitive.
        If fileName.EndsWith(".rtf") Then
            RichTextBox1.SaveFile(fileName, RichTextBoxStreamType.RichText)
        ElseIf fileName.EndsWith(".txt") Then
            RichTextBox1.SaveFile(fileName, RichTextBoxStreamType.PlainText)
        End If
    End Sub

    ' The Edit menu and the editor's context menu share these handlers.
    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click, CopyToolStripMenuItem1.Click
        RichTextBox1.Copy()
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click, CutToolStripMenuItem1.Click
        RichTextBox1.Cut()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click, PasteToolStripMenuItem1.Click
        RichTextBox1.Paste()
    End Sub

    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click, UndoToolStripMenuItem1.Click
        RichTextBox1.Undo()
    End Sub

    Private Sub RedoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem.Click, RedoToolStripMenuItem1.Click
        RichTextBox1.Redo()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click, SelectAllToolStripMenuItem1.Click
        RichTextBox1.SelectAll()
    End Sub

    Private Sub AboutGSRToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutGSRToolStripMenuItem.Click
        ' The version shown is the assembly's version, read at run time.
        MsgBox("Get Store Ready" & vbCrLf & "Version " & My.Application.Info.Version.ToString(), MsgBoxStyle.Information, "About GSR")
    End Sub

End Class
