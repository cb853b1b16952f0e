Imports System.Drawing
Imports Ionic.Zip

''' <summary>
''' Each test gets a new main form, shown in the constructor, and its own items folder. Dispose
''' closes the form and deletes that folder's parent and the desktop output folder, so tests do not
''' see each other's files.
''' </summary>
Public Class ZipAndPicturesTests
    Implements IDisposable

    Private ReadOnly frm As New frmMain()
    Private ReadOnly root As String = NewFolder("items")
    ''' <summary>
    ''' This is a fixed desktop path rather than a per-test folder, so Dispose removes it only when
    ''' a test has created it.
    ''' </summary>
    Private ReadOnly readyFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "Store items ready")

    Public Sub New()
        frm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Close()
        ' This deletes root's parent rather than root, so siblings go too, such as the archive
        ' written as root & ".zip" and the picked folder.
        Directory.Delete(Path.GetDirectoryName(root), True)
        If Directory.Exists(readyFolder) Then Directory.Delete(readyFolder, True)
    End Sub

    Private Function NewPicture(folder As String, name As String, width As Integer, height As Integer) As String
        Directory.CreateDirectory(folder)
        ' A blank bitmap is enough, because the tests only compare pixel dimensions.
        Using bmp As New Bitmap(width, height)
            bmp.Save(Path.Combine(folder, name), Imaging.ImageFormat.Jpeg)
        End Using
        Return Path.Combine(folder, name)
    End Function

    Private Function SizeOf(picture As String) As Size
        ' Disposing the image releases the lock Image.FromFile holds on the file, so Dispose can
        ' delete the folder.
        Using img = Image.FromFile(picture)
            Return img.Size
        End Using
    End Function

    Private Function EntriesOf(zipPath As String) As String()
        Using zip = ZipFile.Read(zipPath)
            ' Names are sorted, so assertions do not depend on archive order; folder entries end
            ' in a slash, as entitybank/ does.
            Return zip.Entries.Select(Function(entry) entry.FileName).OrderBy(Function(name) name).ToArray()
        End Using
    End Function

    ''' <summary>Two items, Chair and Table, each with its four banks holding one file.</summary>
    Private Sub NewItems()
        For Each item In {"Chair", "Table"}
            For Each bank In {"entitybank", "scriptbank", "audiobank", "effectbank"}
                Directory.CreateDirectory(Path.Combine(root, item, bank))
                ' Each file is named after its bank and holds the bank name, so tests can look up
                ' scriptbank.txt and the like.
                File.WriteAllText(Path.Combine(root, item, bank, bank & ".txt"), bank)
            Next
        Next
    End Sub

    <Fact>
    Public Sub ZipHoldsTheFolderWithItsSubfolder()
        File.WriteAllText(Path.Combine(root, "chair.fpe"), "fpe")
        Directory.CreateDirectory(Path.Combine(root, "entitybank"))
        File.WriteAllText(Path.Combine(root, "entitybank", "chair.x"), "x")
        frm.TabControl1.SelectedTab = frm.TP_items
        frm.txtSrcPath.Text = root
        frm.txtDestPath.Text = root & ".zip"
        WithoutBoxes(Sub() frm.btnZip.PerformClick())
        ' Entry paths are relative to the source folder: the folder name items does not appear,
        ' and the subfolder gets an entry of its own.
        Assert.Equal({"chair.fpe", "entitybank/", "entitybank/chair.x"}, EntriesOf(root & ".zip"))
        ' A destination picked as a folder gets an archive named after the source.
        Dim picked = Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(root), "picked")).FullName
        ' The dialog is answered OK with this preset path as the destination, so zipping again
        ' writes picked\items.zip, named after the source folder.
        frm.FolderBrowserDialog1.SelectedPath = picked
        Answering(DialogResult.OK, Sub() frm.btnDestPath.PerformClick())
        WithoutBoxes(Sub() frm.btnZip.PerformClick())
        Assert.Equal({"chair.fpe", "entitybank/", "entitybank/chair.x"}, EntriesOf(Path.Combine(picked, "items.zip")))
    End Sub

    <Fact>
    Public Sub ResizeMakesStorePicturesWithoutEnlarging()
        frm.TabControl1.SelectedTab = frm.TP_items
        ' Source and destination are set directly on the form instead of through the browse
        ' buttons.
        frm.strSource = NewPicture(root, "chair.jpg", 800, 600)
        frm.strDestination = Path.Combine(root, "chair_150x150.jpg")
        frm.RTBimage150.Checked = True
        WithoutBoxes(Sub() frm.ButtonResize.PerformClick())
        ' An 800x600 picture with the 150x150 option gives exactly 150x150, and the preview box
        ' shows the result at that size.
        Assert.Equal(New Size(150, 150), SizeOf(frm.strDestination))
        Assert.Equal(New Size(150, 150), frm.PictureBox1.Image.Size)
        frm.strDestination = Path.Combine(root, "chair_1000x563.jpg")
        frm.RTBimage1000.Checked = True
        WithoutBoxes(Sub() frm.ButtonResize.PerformClick())
        ' The target is 1000x563 and the source 800x600: width stays 800 because it is not
        ' enlarged, and height becomes 563.
        Assert.Equal(New Size(800, 563), SizeOf(frm.strDestination))
        ' Called directly, ImageResize returns the destination path it was given and leaves the
        ' picture at the source's 800x600.
        Assert.Equal(Path.Combine(root, "same.jpg"), frm.ImageResize(frm.strSource, Path.Combine(root, "same.jpg")))
        Assert.Equal(New Size(800, 600), SizeOf(Path.Combine(root, "same.jpg")))
    End Sub

    <Fact>
    Public Sub BunchSelectCopiesEachBankIntoStoreItemsReady()
        NewItems()
        ' Chair also gets a docs folder outside the four banks, and its notes.txt must not be
        ' copied.
        Directory.CreateDirectory(Path.Combine(root, "Chair", "docs"))
        File.WriteAllText(Path.Combine(root, "Chair", "docs", "notes.txt"), "not for the store")
        frm.TabControl1.SelectedTab = frm.TPBunchOfDirs
        ' The user name becomes a subfolder in every bank except entitybank in the copies checked
        ' below.
        frm.txtUserName.Text = "bob"
        frm.FolderBrowserDialog1.SelectedPath = root
        Assert.Single(Answering(DialogResult.OK, Sub() frm.btnGetMultiFolder.PerformClick()))
        ' Two item folders, then eight bank folders, four per item, with docs not among them.
        Assert.Equal(2, frm.ListBox1.Items.Count)
        Assert.Equal(8, frm.ListBox2.Items.Count)
        For Each item In {"Chair", "Table"}
            Assert.True(File.Exists(Path.Combine(readyFolder, item, "entitybank", "entitybank.txt")))
            For Each bank In {"scriptbank", "audiobank", "effectbank"}
                Assert.True(File.Exists(Path.Combine(readyFolder, item, bank, "bob", bank & ".txt")))
            Next
        Next
        Assert.Empty(Directory.GetFiles(readyFolder, "notes.txt", SearchOption.AllDirectories))
        ' Cancelled after another folder was browsed, it takes the folder in its box again.
        frm.TabControl1.SelectedTab = frm.TP_items
        ' After the source browse leaves the dialog at Chair, a cancelled pick must still list
        ' Chair and Table, the children of root, rather than the contents of Chair.
        frm.FolderBrowserDialog1.SelectedPath = Path.Combine(root, "Chair")
        Answering(DialogResult.OK, Sub() frm.btnSrcPath.PerformClick())
        frm.TabControl1.SelectedTab = frm.TPBunchOfDirs
        Assert.Single(Answering(DialogResult.Cancel, Sub() frm.btnGetMultiFolder.PerformClick()))
        ' The list is sorted so the check does not depend on folder enumeration order.
        Assert.Equal({Path.Combine(root, "Chair"), Path.Combine(root, "Table")}, frm.ListBox1.Items.Cast(Of String)().OrderBy(Function(name) name))
    End Sub

    <Fact>
    Public Sub BunchZipWritesAZipBesideEachItem()
        NewItems()
        frm.TabControl1.SelectedTab = frm.TPBunchOfDirs
        ' The lists are filled by hand, with just one bank in the second list, yet each item still
        ' gets its own zip beside its folder, holding its bank files at relative paths.
        frm.ListBox1.Items.AddRange({Path.Combine(root, "Chair"), Path.Combine(root, "Table")})
        frm.ListBox2.Items.Add(Path.Combine(root, "Chair", "entitybank"))
        WithoutBoxes(Sub() frm.btnZipBunch.PerformClick())
        For Each item In {"Chair", "Table"}
            Assert.Contains("scriptbank/scriptbank.txt", EntriesOf(Path.Combine(root, item & ".zip")))
        Next
    End Sub

    <Fact>
    Public Sub BunchResizeMakesBothPicturesOfEachSubfolderAndPreviewsAListedOne()
        ' Only Chair gets a picture, 1200x900, so only that subfolder produces output.
        Dim picture = NewPicture(Path.Combine(root, "Chair"), "photo.jpg", 1200, 900)
        frm.TabControl1.SelectedTab = frm.TPresizeBunchPics
        frm.FolderBrowserDialog1.SelectedPath = root
        Dim boxes = Answering(DialogResult.OK, Sub() frm.btnBunchPics.PerformClick())
        Assert.Equal(2, boxes.Count)
        Assert.Equal(New Size(150, 150), SizeOf(Path.Combine(root, "Chair", "Chair_150x150.jpg")))
        ' Outputs are named after the subfolder, not the photo; unlike the 800-wide source above,
        ' this 1200-wide one is reduced to the full 1000x563.
        Assert.Equal(New Size(1000, 563), SizeOf(Path.Combine(root, "Chair", "Chair_1000x563.jpg")))
        ' Only the source picture is listed, not the two made from it.
        Assert.Equal({picture}, frm.lbBunchPics.Items.Cast(Of String)().ToArray())
        frm.lbBunchPics.SelectedIndex = 0
        ' Selecting the entry previews the original at its 1200x900 size.
        Assert.Equal(New Size(1200, 900), frm.PicBunchPics.Image.Size)
        ' A second run takes the picture again, not the pictures made from it.
        Assert.Equal(2, Answering(DialogResult.OK, Sub() frm.btnBunchPics.PerformClick()).Count)
        ' After the rerun the output still measures 1000x563.
        Assert.Equal(New Size(1000, 563), SizeOf(Path.Combine(root, "Chair", "Chair_1000x563.jpg")))
    End Sub

End Class
