Imports System.Drawing
Imports System.IO
Imports Xunit

''' <summary>The pictures and datasheets of an item, chosen in the open-file dialog.</summary>
Public Class PictureTests
    ''' <summary>
    ''' One Device, P1, whose Datasheet field names sheet.txt and whose two picture fields are
    ''' blank.
    ''' </summary>
    ReadOnly space As New Workspace("<Formulary><Parts>" & Workspace.Device("P1", "sheet.txt") & "</Parts></Formulary>")
    ''' <summary>
    ''' Relative to Datasheets, the working directory; the tests expect these relative forms to be
    ''' stored in Pix and Location_Pix.
    ''' </summary>
    ReadOnly image As String = Path.Combine("Images", "r1.jpg")
    ReadOnly location As String = Path.Combine("Locations", "l1.jpg")

    ReadOnly Property editor As Global.Formulary.popup
        Get
            Return space.Editor
        End Get
    End Property

    ''' <summary>
    ''' The sides differ so that a shown picture's size tells which file it is: 8 for the item
    ''' picture and for elsewhere.jpg at the Datasheets root, 6 for the location picture; notes.txt
    ''' sits in Images but is no graphic.
    ''' </summary>
    Public Sub New()
        space.Picture(image, 8)
        space.Picture(location, 6)
        space.Picture("elsewhere.jpg", 8)
        File.WriteAllText(Path.Combine(space.Folder, "sheet.txt"), "the datasheet")
        File.WriteAllText(Path.Combine(space.Folder, "Images", "notes.txt"), "not a picture")
    End Sub

    <Fact>
    Public Sub TheItemPictureComesFromImagesOnlyAndShows()
        Using space
            space.Browse("/Formulary/Parts", 0)
            Dim shown As Size
            ' A PictureBox has no PerformClick, so Workspace.Click raises its Click; the first
            ' choice is cancelled and the second picks a file outside Images, and each is answered
            ' with a box.
            space.Edit(Sub() Workspace.Click(editor.PixEditItem), space.Choose(Nothing), space.Answer(),
                       Sub() Workspace.Click(editor.PixEditItem), space.Choose("elsewhere.jpg"), space.Answer(),
                       Sub() Workspace.Click(editor.PixEditItem), space.Choose(image), space.Answer(),
                       Sub() shown = editor.PixEditItem.Image.Size,
                       Sub() editor.BtnEditexit.PerformClick())
            Assert.Equal({"This operation is cancelled", "Item Pictures can only come from the ImagesFolder", "The Item Graphic is set"}, space.Said)
            ' The stored value is the path relative to Datasheets, not the full path that Choose
            ' typed into the dialog.
            Assert.Equal(image, space.Read("//Pix"))
            Assert.Equal(New Size(8, 8), shown)
        End Using
    End Sub

    <Fact>
    Public Sub TheLocationPictureComesFromLocationsOnlyAndShows()
        Using space
            space.Browse("/Formulary/Parts", 0)
            Dim shown As Size
            ' A picture from Images is refused for the location even though it is a valid graphic.
            space.Edit(Sub() Workspace.Click(editor.pixeditloc), space.Choose(image), space.Answer(),
                       Sub() Workspace.Click(editor.pixeditloc), space.Choose(location), space.Answer(),
                       Sub() shown = editor.pixeditloc.Image.Size,
                       Sub() editor.BtnEditexit.PerformClick())
            Assert.Equal({"Location Pictures can only come from the Locations Folder", "The Location Graphic is set"}, space.Said)
            Assert.Equal(location, space.Read("//Location_Pix"))
            Assert.Equal(New Size(6, 6), shown)
        End Using
    End Sub

    <Fact>
    Public Sub SetDatasheetStoresTheFileNameAtOnceAndALaterCancelIsSeen()
        Using space
            ' A blank Datasheet should hide the Get button, which the first visible reading
            ' checks.
            space.Change("//Datasheet", "")
            space.Browse("/Formulary/Parts", 0)
            Dim stored As String = Nothing
            Dim visible As New List(Of Boolean)
            ' The path given to the dialog goes into Images and back up, so the chosen file is the
            ' sheet.txt at the Datasheets root.
            space.Edit(Sub() visible.Add(editor.BtnEditgetdata.Visible),
                       Sub() editor.BtnEditsetdata.PerformClick(), space.Choose(Path.Combine("Images", "..", "sheet.txt")), space.Answer(),
                       Sub() stored = space.Read("//Datasheet"),
                       Sub() visible.Add(editor.BtnEditgetdata.Visible),
                       Sub() editor.BtnEditsetdata.PerformClick(), space.Choose(Nothing), space.Answer(),
                       Sub() editor.BtnEditexit.PerformClick())
            Assert.Equal({"The Datasheet is chosen", "This operation is cancelled"}, space.Said)
            ' The value was read while the editor was still open, so Set Datasheet wrote it to the
            ' file at once, and only the file name is stored.
            Assert.Equal("sheet.txt", stored)
            Assert.Equal({False, True}, visible)
        End Using
    End Sub

    <Fact>
    Public Sub GetDatasheetOpensItWithTheProgramForItsType()
        Using space
            Dim opened As String = Path.Combine(space.Folder, "opened")
            Directory.CreateDirectory(Path.Combine(space.Folder, "applications"))
            ' By the freedesktop default-application rules, mimeapps.list under XDG_CONFIG_HOME
            ' maps text/plain to recorder.desktop, found under XDG_DATA_HOME/applications, whose
            ' Exec copies the file given as %f to opened.
            File.WriteAllText(Path.Combine(space.Folder, "mimeapps.list"), "[Default Applications]" & vbLf & "text/plain=recorder.desktop" & vbLf)
            File.WriteAllText(Path.Combine(space.Folder, "applications", "recorder.desktop"), "[Desktop Entry]" & vbLf & "Type=Application" & vbLf & "Name=recorder" & vbLf & "Exec=cp %f " & opened & vbLf)
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", space.Folder)
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", space.Folder)
            space.Browse("/Formulary/Parts", 0)
            space.Edit(Sub() editor.BtnEditgetdata.PerformClick(),
                       Sub() editor.BtnEditexit.PerformClick())
            ' The datasheet opens in another process, so the file is polled for up to 100 tries of
            ' 100 ms, about 10 seconds.
            For wait = 1 To 100
                If File.Exists(opened) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal("the datasheet", File.ReadAllText(opened).Trim())
        End Using
    End Sub

    <Fact>
    Public Sub EnterNewSavesTheChosenFilesWithTheItem()
        Using space
            space.Browse("/Formulary/Parts")
            Dim shown As New List(Of Size)
            space.Edit(space.Answer(),
                       Sub() editor.TabControl1.SelectedTab = editor.TabPage2,
                       Sub() editor.txtnewname.Text = "N1",
                       Sub() editor.btnnewdataset.PerformClick(), space.Choose("sheet.txt"), space.Answer(),
                       Sub() editor.btnsetnewpix.PerformClick(), space.Choose("elsewhere.jpg"), space.Answer(),
                       Sub() editor.btnsetnewpix.PerformClick(), space.Choose(Path.Combine("Images", "notes.txt")), space.Answer(),
                       Sub() editor.btnsetnewpix.PerformClick(), space.Choose(image),
                       Sub() editor.btnsetnewloc.PerformClick(), space.Choose(location),
                       Sub() shown.AddRange({editor.PixNewItem.Image.Size, editor.PixNewLoc.Image.Size}),
                       Sub() editor.btnnewsave.PerformClick(), space.Answer(),
                       Sub() editor.btnnewexit.PerformClick())
            ' The rejections of elsewhere.jpg and notes.txt each raise a box; choosing the picture
            ' and the location from their own folders raises none, so those steps have no Answer.
            Assert.Equal({Workspace.NoItem, "The Datasheet is chosen", "Item Pictures can only come from the Images Folder", "This file is not a graphic", "File Saved"}, space.Said)
            Assert.Equal({New Size(8, 8), New Size(6, 6)}, shown)
            ' Device[2] is the new item, added after P1 in Parts.
            Assert.Equal("sheet.txt" & image & location, space.Read("//Device[2]/Datasheet") & space.Read("//Device[2]/Pix") & space.Read("//Device[2]/Location_Pix"))
        End Using
    End Sub

    <Fact>
    Public Sub ACancelAfterAnyEarlierDialogIsSeenAsACancel()
        Using space
            space.Change("//Datasheet", "gone.txt")
            space.Browse("/Formulary/Parts", 0)
            ' gone.txt does not exist, yet pressing Get Datasheet adds nothing to Said.
            space.Edit(Sub() editor.BtnEditgetdata.PerformClick(),
                       Sub() editor.BtnEditsetdata.PerformClick(), space.Choose(Nothing), space.Answer(),
                       Sub() Workspace.Click(editor.PixEditItem), space.Choose("elsewhere.jpg"), space.Answer(),
                       Sub() Workspace.Click(editor.PixEditItem), space.Choose(Nothing), space.Answer(),
                       Sub() editor.TabControl1.SelectedTab = editor.TabPage2,
                       Sub() editor.btnnewdataset.PerformClick(), space.Choose("sheet.txt"), space.Answer(),
                       Sub() editor.btnsetnewpix.PerformClick(), space.Choose(Nothing),
                       Sub() editor.btnnewexit.PerformClick())
            ' The third entry is a cancel, not a repeat of the folder rejection before it, and
            ' cancelling the new item's picture raises no box.
            Assert.Equal({"This operation is cancelled", "Item Pictures can only come from the ImagesFolder", "This operation is cancelled", "The Datasheet is chosen"}, space.Said)
            ' Neither the cancels nor the refused picture changed the stored Datasheet or Pix.
            Assert.Equal("gone.txt", space.Read("//Datasheet"))
            Assert.Equal("", space.Read("//Pix"))
        End Using
    End Sub

    <Fact>
    Public Sub AnItemWithAPictureAndNoDatasheetHidesGetDatasheet()
        Using space
            space.Change("//Datasheet", "")
            space.Change("//Pix", image)
            space.Browse("/Formulary/Parts", 0)
            Dim visible As Boolean = True
            space.Edit(Sub() visible = editor.BtnEditgetdata.Visible,
                       Sub() editor.BtnEditexit.PerformClick())
            Assert.False(visible)
        End Using
    End Sub

    <Fact>
    Public Sub APictureThatIsNotAGraphicIsToldAndTheRestIsShown()
        Using space
            space.Change("//Location_Pix", "sheet.txt")
            space.Change("//Pix", image)
            space.Browse("/Formulary/Parts", 0)
            Dim shown As Size
            ' Location_Pix names a text file: the one box says so, and the item picture still
            ' loads at 8 by 8.
            space.Edit(space.Answer(),
                       Sub() shown = editor.PixEditItem.Image.Size,
                       Sub() editor.BtnEditexit.PerformClick())
            Assert.Equal({"This file is not a graphic"}, space.Said)
            Assert.Equal(New Size(8, 8), shown)
        End Using
    End Sub
End Class
