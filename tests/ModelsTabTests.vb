''' <summary>
''' Drives the entry buttons of frmMain over a temporary item folder and checks both the rewritten
''' template text and where each file ends up. The constructor builds the folder, sets the private
''' username and folderName fields by reflection as the folder dialogs would, and loads the
''' building1 template into the editor. Each test then ticks an option, fills a folder box and
''' clicks. Dispose closes the form and deletes the temporary parent folder.
''' </summary>
Public Class ModelsTabTests
    Implements IDisposable

    Private ReadOnly frm As New frmMain()
    ''' <summary>
    ''' chair_D.dds ends in "_D", so modifyFPE takes it as the texture; chair.bin is there for the
    ''' delete checkbox.
    ''' </summary>
    Private ReadOnly item As String = NewFolder("chair", "chair.fpe", "chair.x", "chair_D.dds", "chair.bin", "door.lua", "light.lua", "creak.wav", "glow.fx")

    Public Sub New()
        frm.Show()
        frm.TabControl1.SelectedTab = frm.TP_items
        SetField(frm, "username", "bob")
        SetField(frm, "folderName", item)
        ' Loaded from the start-up folder directly, since CheckPath would point at the desktop;
        ' its text must hold the rbtBasicItem keys building1, building1.x and Snow_D.dds.
        frm.RichTextBox1.LoadFile(Path.Combine(Application.StartupPath, "FPE_Templates", "building1.fpe"), RichTextBoxStreamType.PlainText)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Close()
        Directory.Delete(Path.GetDirectoryName(item), True)
    End Sub

    Private Function Moved(ParamArray parts As String()) As Boolean
        ' For example, Moved("entitybank", "chair.x") checks for item\entitybank\chair.x.
        Return File.Exists(Path.Combine({item}.Concat(parts).ToArray()))
    End Function

    <Fact>
    Public Sub SavedNameComesBackAtTheNextStart()
        frm.txtUserName.Text = "bob"
        WithoutBoxes(Sub() frm.btnUserName.PerformClick())
        Try
            Using nextStart As New frmMain()
                nextStart.Show()
                Assert.Equal("bob", nextStart.txtUserName.Text)
            End Using
        Finally
            ' Removes the saved name file so that forms started by later tests do not read bob
            ' back.
            File.Delete(Path.Combine(Application.StartupPath, "UserName.txt"))
        End Try
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub EntityEntriesFillTheTemplateAndMoveTheModel(deleteBinAndDbo As Boolean)
        ' Sets WhoIsChecked to rbtBasicItem, which picks that option's three search keys.
        frm.rbtBasicItem.Checked = True
        frm.ChbDeleteBinDBO.Checked = deleteBinAndDbo
        frm.txtGetFolderPath.Text = item
        WithoutBoxes(Sub() frm.btnEntryEntity.PerformClick())
        ' Traced: desc becomes chair.fpe minus its four-character extension, model becomes the
        ' full chair.x, and textured becomes chair_D.dds.
        Assert.Contains("desc          = chair" & vbLf & ";visualinfo" & vbLf & "model         = chair.x" & vbLf &
                        "textured      = chair_D.dds" & vbLf, frm.RichTextBox1.Text)
        Assert.True(Moved("entitybank", "chair.fpe") And Moved("entitybank", "chair.x") And Moved("entitybank", "chair_D.dds"))
        ' With the box ticked, the .bin goes to the Recycle Bin; otherwise it stays in the item
        ' folder.
        Assert.Equal(Not deleteBinAndDbo, Moved("chair.bin"))
    End Sub

    <Fact>
    Public Sub EntityEntriesReadUpperCaseExtensions()
        For Each name In {"chair.fpe", "chair.x", "chair_D.dds"}
            ' chair.fpe becomes chair.FPE, and likewise for .X and .DDS; modifyFPE compares
            ' extensions in lower case but writes the names as found.
            File.Move(Path.Combine(item, name), Path.Combine(item, Path.GetFileNameWithoutExtension(name) & Path.GetExtension(name).ToUpper()))
        Next
        frm.rbtBasicItem.Checked = True
        frm.txtGetFolderPath.Text = item
        WithoutBoxes(Sub() frm.btnEntryEntity.PerformClick())
        Assert.Contains("desc          = chair" & vbLf & ";visualinfo" & vbLf & "model         = chair.X" & vbLf &
                        "textured      = chair_D.DDS" & vbLf, frm.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub EntityEntriesMoveNothingWhenTheFolderHoldsNoTemplate()
        File.Delete(Path.Combine(item, "chair.fpe"))
        frm.rbtBasicItem.Checked = True
        frm.txtGetFolderPath.Text = item
        ' With no .fpe, fpeFile is empty and Remove throws. The Catch shows this box and returns
        ' before the move loop, so the model and texture stay.
        Assert.Equal({"Select the correct folder"}, Answering(DialogResult.OK, Sub() frm.btnEntryEntity.PerformClick()))
        Assert.True(Moved("chair.x") And Moved("chair_D.dds"))
    End Sub

    <Fact>
    Public Sub MultitextureEntriesTakeNoTextureAndTheModelWithoutItsExtension()
        frm.RichTextBox1.LoadFile(Path.Combine(Application.StartupPath, "FPE_Templates", "building1 multitex.fpe"), RichTextBoxStreamType.PlainText)
        ' This option makes GetSearchKeys set isMultiTex, so modifyFPE replaces only desc and
        ' model, and writes the model without its .x.
        frm.RTBmultitexture.Checked = True
        frm.txtGetFolderPath.Text = item
        WithoutBoxes(Sub() frm.btnEntryEntity.PerformClick())
        Assert.Contains("desc          = chair" & vbLf & ";visualinfo" & vbLf & "model         = chair" & vbLf & ";ai", frm.RichTextBox1.Text)
        ' The texture is still moved, as the move loop takes every .dds.
        Assert.True(Moved("entitybank", "chair.x") And Moved("entitybank", "chair_D.dds"))
    End Sub

    <Fact>
    Public Sub ScriptEntriesNameOneScriptAndMoveBoth()
        frm.rbtBasicItem.Checked = True
        frm.txtUserName.Text = "bob"
        frm.FolderBrowserDialog1.SelectedPath = item
        Answering(DialogResult.OK, Sub() frm.btnGetScriptFilePath.PerformClick())
        frm.TabControl1.SelectedTab = frm.TP_items
        ' Choosing a zip source afterwards leaves the scripts' folder as shown.
        frm.FolderBrowserDialog1.SelectedPath = Path.GetDirectoryName(item)
        Answering(DialogResult.OK, Sub() frm.btnSrcPath.PerformClick())
        WithoutBoxes(Sub() frm.btnEntryScript.PerformClick())
        ' Either script may land in aimain, so the pattern allows both, each prefixed with the
        ' user folder bob.
        Assert.Matches("aimain        = bob\\(door|light)\.lua\n", frm.RichTextBox1.Text)
        Assert.True(Moved("scriptbank", "bob", "door.lua") And Moved("scriptbank", "bob", "light.lua"))
    End Sub

    <Fact>
    Public Sub AudioEntriesNameTheSoundInBothSoundEntries()
        frm.txtAudio.Text = item
        ' The bob prefix matches the username set in the constructor.
        WithoutBoxes(Sub() frm.btnEntryAudio.PerformClick())
        Assert.Contains("soundset      = bob\creak.wav" & vbLf & "soundset1     = bob\creak.wav" & vbLf, frm.RichTextBox1.Text)
        Assert.True(Moved("audiobank", "bob", "creak.wav"))
    End Sub

    <Fact>
    Public Sub EffectEntriesNameTheEffectOnlyOnceAFolderIsChosen()
        ' With txtFX empty, the click opens no box and glow.fx is not moved.
        WithoutBoxes(Sub() frm.btnEntryFX.PerformClick())
        Assert.True(Moved("glow.fx"))
        frm.txtFX.Text = item
        WithoutBoxes(Sub() frm.btnEntryFX.PerformClick())
        Assert.EndsWith("effect        = bob\glow.fx", frm.RichTextBox1.Text)
        Assert.True(Moved("effectbank", "bob", "glow.fx"))
    End Sub

End Class
