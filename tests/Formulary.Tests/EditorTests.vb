Imports System.Windows.Forms
Imports Xunit

''' <summary>The editor's jobs, each opened from the main window as a user does.</summary>
Public Class EditorTests
    ''' <summary>
    ''' The Resistors category holds two Devices of its own and a third inside its SMD subcategory,
    ''' so the grid for Resistors lists only R1 and R2, and R3 belongs to SMD.
    ''' </summary>
    Const Sample As String = "<Formulary><Resistors>{0}{1}<SMD>{2}</SMD></Resistors></Formulary>"
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own Datasheets folder; the
    ''' Using block in each test disposes it, which drops the default forms and deletes the folder.
    ''' </summary>
    ReadOnly space As New Workspace(String.Format(Sample, Workspace.Device("R1"), Workspace.Device("R2"), Workspace.Device("R3")))

    ''' <summary>
    ''' Read at each step through the default instance, the same one that the main window's Edit
    ''' button shows.
    ''' </summary>
    ReadOnly Property editor As Global.Formulary.popup
        Get
            Return space.Editor
        End Get
    End Property

    <Fact>
    Public Sub TheEditTabShowsTheSelectedItemOrSaysThatNoneIsSelected()
        Using space
            ' With no index no row is selected, so origindata stays blank and the editor opens
            ' with the NoItem box, which the first step answers.
            space.Browse("/Formulary/Resistors")
            space.Edit(space.Answer(), Sub() editor.BtnEditexit.PerformClick())
            Assert.Equal({Workspace.NoItem}, space.Said)
            ' Selecting the row raises SelectionChanged, which copies the row's Tag,
            ' /Formulary/Resistors/Device[2], into origindata for the editor to read.
            space.Main.DataGridView1.Rows(1).Selected = True
            Dim shown As New List(Of Object)
            ' With ?. an empty PictureBox adds Nothing, which fails the comparison below instead
            ' of throwing inside the step.
            space.Edit(Sub() shown.AddRange({editor.txtpath.Text, editor.txtfrm2name.Text, editor.txtfrm2date.Text, editor.PixEditItem.Image?.Size, editor.pixeditloc.Image?.Size}),
                       Sub() editor.BtnEditexit.PerformClick())
            ' Both pictures are expected at 4 by 4, the size Workspace gives no_image.jpg, since
            ' Device leaves Pix and Location_Pix blank.
            Assert.Equal(New Object() {"/Formulary/Resistors/Device[2]", "R2", "2026", New Drawing.Size(4, 4), New Drawing.Size(4, 4)}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesOnlyTheChangedFields()
        Using space
            space.Browse("/Formulary/Resistors", 0)
            ' The outside change comes after the editor has filled its boxes, so finding it still
            ' in the file after Save shows that the unchanged Description box was not written
            ' back.
            space.Edit(Sub() editor.txtfrm2qty.Text = "7",
                       Sub() space.Change("/Formulary/Resistors/Device[1]/Description", "changed outside"),
                       Sub() editor.BtnEditsave.PerformClick(), space.Answer(),
                       Sub() editor.BtnEditexit.PerformClick())
            Assert.Equal({"Changes Complete"}, space.Said)
            Assert.Equal("7", space.Read("/Formulary/Resistors/Device[1]/Qty"))
            Assert.Equal("changed outside", space.Read("/Formulary/Resistors/Device[1]/Description"))
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBoxesAndSaveThenAsksForAName()
        Using space
            space.Browse("/Formulary/Resistors", 0)
            Dim boxes As String = Nothing
            space.Edit(Sub() editor.BtnEditclear.PerformClick(),
                       Sub() boxes = editor.txtfrm2name.Text & editor.txtfrm2desc.Text & editor.txtfrm2date.Text,
                       Sub() editor.BtnEditsave.PerformClick(), space.Answer(),
                       Sub() editor.BtnEditexit.PerformClick())
            Assert.Equal("", boxes)
            Assert.Equal({"Enter a Name for this item"}, space.Said)
            ' Name and Description are read together: R1 and resistor, as the Item template wrote
            ' them.
            Assert.Equal("R1resistor", space.Read("/Formulary/Resistors/Device[1]/Name") & space.Read("/Formulary/Resistors/Device[1]/Description"))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheItemOnYesKeepsItOnNoAndClosesEitherWay()
        Using space
            space.Browse("/Formulary/Resistors", 1)
            ' There is no exit step: Edit returns once the editor closes, and if it stayed open
            ' Drive would close it and add a left-open entry to Said.
            space.Edit(Sub() editor.btnEditDelete.PerformClick(), space.Answer(DialogResult.No), space.Answer())
            Assert.Equal({"R1", "R2"}, space.Rows())
            ' R1 at index 0 is chosen for the second delete, which is answered Yes.
            space.Main.DataGridView1.Rows(0).Selected = True
            space.Edit(Sub() editor.btnEditDelete.PerformClick(), space.Answer(DialogResult.Yes), space.Answer())
            Assert.Equal({"Are you sure you want to delete this item?", "The item has not been deleted", "Are you sure you want to delete this item?", "The Item has been deleted"}, space.Said)
            Assert.Equal({"R2"}, space.Rows())
            ' Device[1] now names R2: the positions close up after the removal, which is why each
            ' row's Tag is a position that drawgrid works out again on each redraw.
            Assert.Equal("R2", space.Read("/Formulary/Resistors/Device[1]/Name"))
        End Using
    End Sub

    <Fact>
    Public Sub EnterNewSavesANewItemAtTheEndOfTheCategory()
        Using space
            space.Browse("/Formulary/Resistors")
            Dim boxes As New List(Of String)
            space.Edit(space.Answer(),
                       Sub() editor.TabControl1.SelectedTab = editor.TabPage2,
                       Sub() editor.txtnewname.Text = "C9",
                       Sub() editor.txtnewqty.Text = "3",
                       Sub() editor.btnnewsave.PerformClick(), space.Answer(),
                       Sub() boxes.Add(editor.txtnewname.Text & editor.txtnewqty.Text),
                       Sub() editor.txtnewdesc.Text = "typed",
                       Sub() editor.btnnewclear.PerformClick(),
                       Sub() boxes.Add(editor.txtnewdesc.Text),
                       Sub() editor.btnnewexit.PerformClick())
            Assert.Equal({Workspace.NoItem, "File Saved"}, space.Said)
            ' The name and quantity boxes are empty after the save, and the typed description is
            ' gone after the clear.
            Assert.Equal({"", ""}, boxes)
            ' *[last()] counts every element child, SMD included, so C9 being last shows that the
            ' new Device went after the subcategory; Device[3] counts Devices only.
            Assert.Equal("C93", space.Read("/Formulary/Resistors/*[last()]/Name") & space.Read("/Formulary/Resistors/Device[3]/Qty"))
            Assert.Equal({"R1", "R2", "C9"}, space.Rows())
        End Using
    End Sub

    <Fact>
    Public Sub AddCategoryAddsItUnderTheSelectedOneButNotWithASpaceOrAnInvalidName()
        Using space
            space.Browse("/Formulary/Resistors")
            space.Edit(space.Answer(),
                       Sub() editor.TabControl1.SelectedTab = editor.TabPage3,
                       Sub() editor.txtnewcat.Text = "Big Caps",
                       Sub() editor.btnaddcat.PerformClick(), space.Answer(),
                       Sub() editor.txtnewcat.Text = "1st",
                       Sub() editor.btnaddcat.PerformClick(), space.Answer(),
                       Sub() editor.txtnewcat.Text = "Diodes",
                       Sub() editor.btnaddcat.PerformClick(), space.Answer())
            ' Big Caps fails on the space and 1st fails because an XML name cannot start with a
            ' digit; only Diodes reaches the file.
            Assert.Equal({Workspace.NoItem, "Categories can't contain spaces", "This is not a valid category name", "Category Saved"}, space.Said)
            ' Categories walks the tree depth first, so Diodes follows SMD at the end of the
            ' children of Resistors.
            Assert.Equal({"Formulary", "Formulary/Resistors", "Formulary/Resistors/SMD", "Formulary/Resistors/Diodes"}, space.Categories())
        End Using
    End Sub

    <Fact>
    Public Sub DeleteCurrentCategoryRemovesItWithItsItemsOnYesOnlyButNeverTheTopAndNothingIsAddedToIt()
        Using space
            space.Browse("/Formulary")
            space.Edit(space.Answer(),
                       Sub() editor.TabControl1.SelectedTab = editor.TabPage3,
                       Sub() editor.Btndelcat.PerformClick(),
                       Sub() editor.btncatcanx.PerformClick())
            space.Browse("/Formulary/Resistors/SMD")
            Dim kept As String = Nothing
            space.Edit(space.Answer(),
                       Sub() editor.TabControl1.SelectedTab = editor.TabPage3,
                       Sub() editor.Btndelcat.PerformClick(), space.Answer(DialogResult.No),
                       Sub() kept = space.Read("/Formulary/Resistors/SMD/Device/Name"),
                       Sub() editor.Btndelcat.PerformClick(), space.Answer(DialogResult.Yes), space.Answer(),
                       Sub() editor.txtnewcat.Text = "Big",
                       Sub() editor.btnaddcat.PerformClick(), space.Answer(),
                       Sub() editor.TabControl1.SelectedTab = editor.TabPage2,
                       Sub() editor.btnnewsave.PerformClick(), space.Answer(),
                       Sub() editor.btnnewexit.PerformClick())
            Const Sure As String = "This will delete both the category and everything it contains.  Are You Sure?"
            Const Gone As String = "The selected category no longer exists.  Return to the main page and select a category"
            ' Pressing Btndelcat with the top category selected adds nothing between the two
            ' NoItem entries, so no box is raised and Formulary stays; after the Yes, both the new
            ' category and the new item are refused with Gone.
            Assert.Equal({Workspace.NoItem, Workspace.NoItem, Sure, Sure, "The category and all of its items have been deleted", Gone, Gone}, space.Said)
            ' Read between the two presses, this shows that the No answer left SMD and its Device
            ' in the file.
            Assert.Equal("R3", kept)
            Assert.Null(space.Read("/Formulary/Resistors/SMD"))
            Assert.Equal({"Formulary", "Formulary/Resistors"}, space.Categories())
            ' SMD no longer exists, so a redraw against its path finds no node and the grid stays
            ' empty.
            Assert.Empty(space.Rows())
        End Using
    End Sub

    <Fact>
    Public Sub ExitRebuildsTheMainWindowFromTheFile()
        Using space
            space.Browse("/Formulary/Resistors", 0)
            space.Edit(Sub() space.Change("/Formulary/Resistors/Device[2]/Name", "R9"),
                       Sub() editor.BtnEditexit.PerformClick())
            ' R9 was written to the file while the editor was open, so seeing it shows that Exit
            ' reread the file; with a row selected, no box was raised.
            Assert.Equal({"R1", "R9"}, space.Rows())
            Assert.Empty(space.Said)
        End Using
    End Sub
End Class
