' Edits the Formulary.xml inventory through one form. The edit controls show and save the Device
' node that the XPath in Navigate.origindata selects. The new-item controls build a Device under
' Navigate.newcategory. The category controls add a child element under, or delete, the node that
' Navigate.addnewcategory selects. Every write reloads the whole file into MyFile, changes it and
' saves it back, so between operations the form keeps only the change flags and the picked file
' names. Device fields are read and written by child position, 0 Name through 13 Pix, in the order
' btnnewsave creates them, and all file pickers share OpenFileDialog1 and pass its result through
' tempholder.
Imports System.Xml
Imports System.IO

Public Class popup
    ''' <summary>
    ''' Reloaded from FileLoc at the start of each read or write, so it carries nothing between
    ''' handlers; changes reach disk only through the Save that follows each edit.
    ''' </summary>
    Dim MyFile As New XmlDocument()
    ''' <summary>
    ''' A relative path, so it is resolved against the working directory, as are the stored picture
    ''' paths and datasheet names.
    ''' </summary>
    Dim FileLoc As String = "Formulary.xml"
    Dim filename As String
    Dim startingdirectory As String
    ''' <summary>
    ''' Each flag is set by its box's TextChanged handler and cleared by Refresh; editsave writes
    ''' only the fields whose flag is True, so untouched fields keep whatever the file holds when
    ''' the save runs.
    ''' </summary>
    Dim namechg As Boolean
    Dim pkgchg As Boolean
    Dim descchg As Boolean
    Dim locchg As Boolean
    Dim valuechg As Boolean
    Dim numvaluechg As Boolean
    Dim qtychg As Boolean
    Dim pricechg As Boolean
    Dim srcchg As Boolean
    Dim partnumchg As Boolean
    Dim datechg As Boolean
    ''' <summary>
    ''' Holds the path picked in OpenFileDialog1; only FileOk sets it. A cancelled dialog leaves it
    ''' unchanged, and the handlers treat blank as cancelled, so it must be blank before ShowDialog
    ''' for a cancel to be seen: every handler leaves it blank when it returns.
    ''' </summary>
    Dim tempholder As String
    Dim MyXMLNode As XmlNode
    ''' <summary>
    ''' File names picked for the new item. A blank one means nothing was picked, and it is saved as
    ''' an empty element; Clear_New and Btnfrm2clear blank all three.
    ''' </summary>
    Dim datanewfilename As String
    Dim pixnewfilename As String
    Dim locnewfilename As String

    Sub New()
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Fills the edit boxes from the node that Navigate.origindata selects. That XPath must match a
    ''' node with at least 14 children, or the indexing throws. Each flag is cleared after its box
    ''' is filled, because setting Text raises TextChanged, which would otherwise mark every field
    ''' as edited.
    ''' </summary>
    Sub Refresh()

        txtpath.Text = Navigate.origindata
        MyFile.Load(FileLoc)
        Dim MyNode As XmlNode = MyFile.SelectSingleNode(Navigate.origindata)
        txtfrm2name.Text = MyNode.ChildNodes(0).InnerText
        namechg = False
        txtfrm2pkg.Text = MyNode.ChildNodes(1).InnerText
        pkgchg = False
        txtfrm2desc.Text = MyNode.ChildNodes(2).InnerText
        descchg = False
        txtfrm2loc.Text = MyNode.ChildNodes(3).InnerText
        locchg = False
        txtfrm2value.Text = MyNode.ChildNodes(4).InnerText
        valuechg = False
        txtfrm2numvalue.Text = MyNode.ChildNodes(5).InnerText
        numvaluechg = False
        txtfrm2qty.Text = MyNode.ChildNodes(6).InnerText
        qtychg = False
        txtfrm2price.Text = MyNode.ChildNodes(7).InnerText
        pricechg = False
        txtFrm2src.Text = MyNode.ChildNodes(8).InnerText
        srcchg = False
        txtfrm2partnum.Text = MyNode.ChildNodes(9).InnerText
        partnumchg = False
        txtfrm2date.Text = MyNode.ChildNodes(10).InnerText
        datechg = False
        If MyNode.ChildNodes(12).InnerText <> "" Then
            Try
                ' A copy is shown, so the file is read once and released at once.
                Using bmp As Image = Image.FromFile(MyNode.ChildNodes(12).InnerText)
                    pixeditloc.Image = New Bitmap(bmp)
                End Using
            Catch ex As Exception
                MessageBox.Show("This file is not a graphic")

            End Try
        Else
            ' When no location picture path is stored, no_image.jpg from the working directory is
            ' shown instead; the same holds for the item picture below.
            pixeditloc.Image = Image.FromFile("no_image.jpg")
        End If
        If MyNode.ChildNodes(13).InnerText <> "" Then
            Try
                Using bmp As Image = Image.FromFile(MyNode.ChildNodes(13).InnerText)
                    PixEditItem.Image = New Bitmap(bmp)
                End Using
            Catch ex As Exception
                MessageBox.Show("This file is not a graphic")

            End Try
        Else
            PixEditItem.Image = Image.FromFile("no_image.jpg")
        End If
        ' The open-datasheet button is shown only when a datasheet name is stored at index 11.
        If MyNode.ChildNodes(11).InnerText = "" Then
            BtnEditgetdata.Visible = False
        Else
            BtnEditgetdata.Visible = True
        End If


    End Sub



    ''----Edit Form----
    Private Sub txtfrm2name_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfrm2name.TextChanged
        ' This fires for programmatic Text changes as well as typing, which is why Refresh and
        ' Btnfrm2clear affect these flags.
        namechg = True
    End Sub

    Private Sub txtfrm2value_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfrm2value.TextChanged
        valuechg = True
    End Sub

    Private Sub txtfrm2numvalue_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfrm2numvalue.TextChanged
        numvaluechg = True
    End Sub

    Private Sub txtfrm2desc_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfrm2desc.TextChanged
        descchg = True
    End Sub

    Private Sub txtfrm2qty_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfrm2qty.TextChanged
        qtychg = True
    End Sub

    Private Sub txtfrm2pkg_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfrm2pkg.TextChanged
        pkgchg = True
    End Sub

    Private Sub txtfrm2loc_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfrm2loc.TextChanged
        locchg = True
    End Sub

    Private Sub txtfrm2price_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfrm2price.TextChanged
        pricechg = True
    End Sub

    Private Sub txtfrm2src_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtFrm2src.TextChanged
        srcchg = True
    End Sub
    Private Sub txtfrm2partnum_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfrm2partnum.TextChanged
        partnumchg = True
    End Sub

    Private Sub txtfrm2date_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtfrm2date.TextChanged
        datechg = True
    End Sub

    ''' <summary>
    ''' Writes into a freshly loaded file, so fields changed in the file since Refresh and not
    ''' edited here survive. Example: if only the quantity box was typed into, say 5, only qtychg is
    ''' True, and only ChildNodes(6) is replaced with "5".
    ''' </summary>
    Sub editsave()

        MyFile.Load(FileLoc)
        Dim MyNode As XmlNode = MyFile.SelectSingleNode(Navigate.origindata)
        If namechg = True Then MyNode.ChildNodes(0).InnerText = txtfrm2name.Text
        If pkgchg = True Then MyNode.ChildNodes(1).InnerText = txtfrm2pkg.Text
        If descchg = True Then MyNode.ChildNodes(2).InnerText = txtfrm2desc.Text
        If locchg = True Then MyNode.ChildNodes(3).InnerText = txtfrm2loc.Text
        If valuechg = True Then MyNode.ChildNodes(4).InnerText = txtfrm2value.Text
        If numvaluechg = True Then MyNode.ChildNodes(5).InnerText = txtfrm2numvalue.Text
        If qtychg = True Then MyNode.ChildNodes(6).InnerText = txtfrm2qty.Text
        If pricechg = True Then MyNode.ChildNodes(7).InnerText = txtfrm2price.Text
        If srcchg = True Then MyNode.ChildNodes(8).InnerText = txtFrm2src.Text
        If partnumchg = True Then MyNode.ChildNodes(9).InnerText = txtfrm2partnum.Text
        If datechg = True Then MyNode.ChildNodes(10).InnerText = txtfrm2date.Text
        MyFile.Save(FileLoc)
        ' With an unchanged name the form reloads and every flag returns to False. After a name
        ' change the reload is skipped, so the flags stay True and a later save writes those
        ' fields again from the boxes.
        If namechg = False Then Refresh()

    End Sub

    Private Sub PixEditItem_Click(sender As System.Object, e As System.EventArgs) Handles PixEditItem.Click
        'picture chooser launch
        OpenFileDialog1.Title = "Please Select a File"
        ' The dialog starts in the Images folder beside the executable, but the check below
        ' accepts any folder whose path contains Datasheets\Images.
        OpenFileDialog1.InitialDirectory = Path.Combine(Application.StartupPath(), "Images")
        OpenFileDialog1.ShowDialog()
        If tempholder <> "" Then
            ' This is a substring test on the folder. Any folder whose path contains
            ' Datasheets\Images (Datasheets/Images on Linux) passes.
            If Path.GetDirectoryName(tempholder).Contains(Path.Combine("Datasheets", "Images")) Then
                MyFile.Load(FileLoc)
                MyXMLNode = MyFile.SelectSingleNode(Navigate.origindata)
                filename = Path.GetFileName(tempholder)
                ' Only a relative path is stored. For example, ...\Datasheets\Images\r1.jpg is
                ' stored as Images\r1.jpg (Images/r1.jpg on Linux), which Image.FromFile later
                ' resolves against the working directory.
                MyXMLNode.ChildNodes(13).InnerText = Path.Combine("Images", filename)
                MyFile.Save(FileLoc)
                MsgBox("The Item Graphic is set")
                ' Refresh replaces every box with the file's values, so text typed but not yet
                ' saved is discarded when a picture is set.
                Refresh()
            Else
                MsgBox("Item Pictures can only come from the ImagesFolder")
            End If
        Else

            MsgBox("This operation is cancelled")
        End If
        tempholder = ""

    End Sub
    ''' <summary>
    ''' Same flow as PixEditItem_Click, but for the location picture at index 12 and the
    ''' Datasheets/Locations folder.
    ''' </summary>
    Private Sub pixloc_Click(sender As System.Object, e As System.EventArgs) Handles pixeditloc.Click
        OpenFileDialog1.Title = "Please Select a File"

        OpenFileDialog1.InitialDirectory = Path.Combine(Application.StartupPath(), "Locations")
        OpenFileDialog1.ShowDialog()
        If tempholder <> "" Then
            If Path.GetDirectoryName(tempholder).Contains(Path.Combine("Datasheets", "Locations")) Then
                MyFile.Load(FileLoc)
                MyXMLNode = MyFile.SelectSingleNode(Navigate.origindata)
                filename = Path.GetFileName(tempholder)
                MyXMLNode.ChildNodes(12).InnerText = Path.Combine("Locations", filename)
                MyFile.Save(FileLoc)
                MsgBox("The Location Graphic is set")
                Refresh()
            Else
                MsgBox("Location Pictures can only come from the Locations Folder")
            End If
        Else

            MsgBox("This operation is cancelled")
        End If
        tempholder = ""

    End Sub

    ''---- edit page ----

    Private Sub Btnfrm2setdata_Click(sender As System.Object, e As System.EventArgs) Handles BtnEditsetdata.Click
        OpenFileDialog1.Title = "Please Select a File"
        ' Any folder is accepted here. Only the file name is stored, so Btnfrm2getdata later looks
        ' it up relative to the working directory.
        OpenFileDialog1.InitialDirectory = Application.StartupPath()
        OpenFileDialog1.ShowDialog()
        If tempholder <> "" Then
            MyFile.Load(FileLoc)
            MyXMLNode = MyFile.SelectSingleNode(Navigate.origindata)
            filename = Path.GetFileName(tempholder)
            MyXMLNode.ChildNodes(11).InnerText = filename
            MyFile.Save(FileLoc)
            ' The button is shown here directly, since this handler does not call Refresh.
            BtnEditgetdata.Visible = True
            MsgBox("The Datasheet is chosen")
        Else
            MsgBox("This operation is cancelled")

        End If
        tempholder = ""

    End Sub
    Private Sub Btnfrm2save_Click(sender As System.Object, e As System.EventArgs) Handles BtnEditsave.Click
        ' A blank name blocks the whole save, even when other fields were changed.
        If txtfrm2name.Text = "" Then
            MsgBox("Enter a Name for this item")
            Exit Sub
        End If
        editsave()
        MsgBox("Changes Complete")


    End Sub
    Private Sub Btnfrm2getdata_Click(sender As System.Object, e As System.EventArgs) Handles BtnEditgetdata.Click
        MyFile.Load(FileLoc)
        MyXMLNode = MyFile.SelectSingleNode(Navigate.origindata)
        tempholder = MyXMLNode.ChildNodes(11).InnerText
        ' Opens the stored file name, relative to the working directory, with the program the
        ' system associates with it: through xdg-open on Linux, where Process.Start runs only programs.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", """" & tempholder & """")
        Else
            Process.Start(tempholder)
        End If
        tempholder = ""

    End Sub
    Private Sub btnfrm2Delete_Click(sender As System.Object, e As System.EventArgs) Handles btnEditDelete.Click
        ' Either answer closes the form, and closing refreshes the main page through
        ' popup_FormClosing.
        Select Case MsgBox("Are you sure you want to delete this item?", vbYesNo, "caption")
            Case vbYes
                MyFile.Load(FileLoc)
                MyXMLNode = MyFile.SelectSingleNode(Navigate.origindata)
                ' Removes the Device and all of its field elements from its category.
                MyXMLNode.ParentNode.RemoveChild(MyXMLNode)
                MyFile.Save(FileLoc)
                MsgBox("The Item has been deleted")
            Case vbNo
                MessageBox.Show("The item has not been deleted")
        End Select
        Me.Close()
    End Sub
    Private Sub Btnfrm2exit_Click(sender As System.Object, e As System.EventArgs) Handles BtnEditexit.Click

        Me.Close()
    End Sub

    Private Sub Btnfrm2clear_Click(sender As System.Object, e As System.EventArgs) Handles BtnEditclear.Click

        ' Only the boxes and picked names are blanked; the file is untouched. Each blanked box
        ' raises TextChanged and is flagged, so a save would write blanks, but Btnfrm2save refuses
        ' while the name is empty. The location box is not blanked.
        MyFile.Load(FileLoc)
        Dim MyNode As XmlNode = MyFile.SelectSingleNode(Navigate.origindata)
        txtfrm2name.Text = ""
        txtfrm2pkg.Text = ""
        txtfrm2desc.Text = ""
        txtfrm2value.Text = ""
        txtfrm2numvalue.Text = ""
        txtfrm2qty.Text = ""
        txtfrm2price.Text = ""
        txtFrm2src.Text = ""
        txtfrm2partnum.Text = ""
        txtfrm2date.Text = ""
        datanewfilename = ""
        locnewfilename = ""
        pixnewfilename = ""

    End Sub
    Public Sub OpenFileDialog1_FileOk(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        tempholder = OpenFileDialog1.FileName
        ' Blank again, so the next dialog opens in its InitialDirectory: Mono opens a dialog in the
        ' folder of a FileName that holds a full path.
        OpenFileDialog1.FileName = ""
    End Sub
    '-----Save new item----
    Private Sub btnnewsave_Click(sender As System.Object, e As System.EventArgs) Handles btnnewsave.Click

        ' Builds the Device children in a fixed order that sets their positions, 0 Name through 13
        ' Pix. Refresh, editsave and the edit pickers read them by those positions, so adding or
        ' reordering elements here shifts every index they use.
        MyFile.Load(FileLoc)
        ' The new Device is appended as the last child of the node that Navigate.newcategory
        ' selects. A category deleted since it was selected selects nothing.
        Dim MyNode As XmlNode = MyFile.SelectSingleNode(Navigate.newcategory)
        If MyNode Is Nothing Then
            MsgBox("The selected category no longer exists.  Return to the main page and select a category")
            Exit Sub
        End If
        ' The Device is attached before its children are built; AppendChild returns the appended
        ' node, which MyDevice keeps for adding them.
        Dim element As XmlNode = MyFile.CreateNode(XmlNodeType.Element, "Device", "")
        Dim MyDevice = MyNode.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Name", "")
        element.InnerText = txtnewname.Text()
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Pkg", "")
        element.InnerText = txtnewpkg.Text()
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Description", "")
        element.InnerText = txtnewdesc.Text()
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Location", "")
        element.InnerText = txtnewloc.Text()
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Value", "")
        element.InnerText = txtnewvalue.Text()
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Value_Num", "")
        element.InnerText = txtnewnumvalue.Text()
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Qty", "")
        element.InnerText = txtnewqty.Text()
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Cost", "")
        element.InnerText = txtnewprice.Text()
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Source", "")
        element.InnerText = txtnewsrc.Text()
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Partnum", "")
        element.InnerText = txtnewpartnum.Text()
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Date", "")
        element.InnerText = txtnewdate.Text()
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Datasheet", "")
        ' Empty unless btnnewdataset picked a file; the two picture names below are likewise empty
        ' unless their pickers succeeded.
        element.InnerText = datanewfilename
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Location_Pix", "")
        element.InnerText = locnewfilename
        MyDevice.AppendChild(element)
        element = MyFile.CreateNode(XmlNodeType.Element, "Pix", "")
        element.InnerText = pixnewfilename
        MyDevice.AppendChild(element)

        MyFile.Save(FileLoc)
        MsgBox("File Saved")
        ' Blanks the text boxes and picked names, but the preview picture boxes keep their images.
        Clear_New()

    End Sub
    Sub Clear_New()
        txtnewname.Text = ""
        txtnewpkg.Text = ""
        txtnewdesc.Text = ""
        txtnewvalue.Text = ""
        txtnewnumvalue.Text = ""
        txtnewqty.Text = ""
        txtnewprice.Text = ""
        txtnewsrc.Text = ""
        txtnewpartnum.Text = ""
        txtnewdate.Text = ""
        datanewfilename = ""
        locnewfilename = ""
        pixnewfilename = ""

    End Sub

    ''' <summary>
    ''' Unlike the edit pickers, this only records the relative path and shows a preview; nothing is
    ''' written until btnnewsave. A cancel shows no message here.
    ''' </summary>
    Private Sub btnsetnewloc_Click(sender As System.Object, e As System.EventArgs) Handles btnsetnewloc.Click
        OpenFileDialog1.Title = "Please Select a File"
        OpenFileDialog1.InitialDirectory = Path.Combine(Application.StartupPath(), "Locations")

        OpenFileDialog1.ShowDialog()
        If tempholder <> "" Then
            If Path.GetDirectoryName(tempholder).Contains(Path.Combine("Datasheets", "Locations")) Then
                filename = Path.GetFileName(tempholder)
                locnewfilename = Path.Combine("Locations", filename)
                Try
                    ' The preview loads the stored relative path, so it works only when the
                    ' working directory holds a Locations folder; otherwise the catch reports the
                    ' file as not a graphic.
                    PixNewLoc.Image = Image.FromFile(locnewfilename)
                Catch ex As Exception
                    MessageBox.Show("This file is not a graphic")
                End Try
            Else
                MsgBox("The Location picture can only be in the Locations folder")
            End If
        End If
        tempholder = ""
    End Sub

    ''' <summary>
    ''' Same flow as btnsetnewloc, but for the item picture in the Datasheets/Images folder.
    ''' </summary>
    Private Sub btnsetnewpix_Click(sender As System.Object, e As System.EventArgs) Handles btnsetnewpix.Click
        OpenFileDialog1.Title = "Please Select a File"
        OpenFileDialog1.InitialDirectory = Path.Combine(Application.StartupPath(), "Images")
        OpenFileDialog1.ShowDialog()
        If tempholder <> "" Then
            If Path.GetDirectoryName(tempholder).Contains(Path.Combine("Datasheets", "Images")) Then
                filename = Path.GetFileName(tempholder)
                pixnewfilename = Path.Combine("Images", filename)
                Try
                    PixNewItem.Image = Image.FromFile(pixnewfilename)
                Catch ex As Exception
                    MessageBox.Show("This file is not a graphic")
                End Try
            Else
                MsgBox("Item Pictures can only come from the Images Folder")
            End If
        End If
        tempholder = ""
    End Sub

    Public Sub btnnewdataset_Click(sender As System.Object, e As System.EventArgs) Handles btnnewdataset.Click
        OpenFileDialog1.Title = "Please Select a File"
        OpenFileDialog1.InitialDirectory = Application.StartupPath()

        OpenFileDialog1.ShowDialog()
        If tempholder <> "" Then

            filename = Path.GetFileName(tempholder)
            ' Only the name is kept, so the folder the file was picked from is lost.
            datanewfilename = filename
            MsgBox("The Datasheet is chosen")
        Else
            MsgBox("This operation is cancelled")
        End If
        tempholder = ""
    End Sub

    Private Sub btnnewexit_Click(sender As System.Object, e As System.EventArgs) Handles btnnewexit.Click
        Me.Close()
    End Sub

    Private Sub btnnewclear_Click(sender As System.Object, e As System.EventArgs) Handles btnnewclear.Click
        Clear_New()


    End Sub

    '-----------------
    'Category stuff
    '--------------

    Private Sub btnaddcat_Click(sender As System.Object, e As System.EventArgs) Handles btnaddcat.Click
        ' The text becomes an XML element name, so it must be a valid one without a prefix.
        If txtnewcat.Text.Contains(" ") Then
            MsgBox("Categories can't contain spaces")
        ElseIf Not XmlReader.IsName(txtnewcat.Text) OrElse txtnewcat.Text.Contains(":") Then
            MsgBox("This is not a valid category name")
        Else

            MyFile.Load(FileLoc)
            ' The new category is added as an empty element inside the node that
            ' Navigate.addnewcategory selects, after any existing children.
            Dim MyNode As XmlNode = MyFile.SelectSingleNode(Navigate.addnewcategory)
            If MyNode Is Nothing Then
                MsgBox("The selected category no longer exists.  Return to the main page and select a category")
                Exit Sub
            End If
            Dim element As XmlNode = MyFile.CreateNode(XmlNodeType.Element, txtnewcat.Text, "")
            MyNode.AppendChild(element)
            MyFile.Save(FileLoc)
            MsgBox("Category Saved")
            ' Closing reloads the main tree, so the new category appears there.
            Me.Close()
        End If
    End Sub

    Private Sub btncatcanx_Click(sender As System.Object, e As System.EventArgs) Handles btncatcanx.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Every entry reloads the item from the file, so text typed and not saved on an earlier visit
    ''' is replaced.
    ''' </summary>
    Private Sub TabPage1_Enter(sender As System.Object, e As System.EventArgs) Handles TabPage1.Enter
        If Navigate.origindata <> "" Then
            Refresh()

        Else
            ' With no selection, the boxes keep whatever they held before.
            MsgBox("There is no item selected.  Return to the main page and select an item to edit")

        End If

    End Sub

    Private Sub TabPage2_Enter(sender As System.Object, e As System.EventArgs) Handles TabPage2.Enter
        txtpath.Text = Navigate.origindata
    End Sub

    Private Sub TabPage3_Enter(sender As System.Object, e As System.EventArgs) Handles TabPage3.Enter
        ' Shows the XPath that Btndelcat will remove.
        txtcatdel.Text = "Category to be deleted is: " & Navigate.addnewcategory

    End Sub

    Private Sub Btndelcat_Click(sender As System.Object, e As System.EventArgs) Handles Btndelcat.Click
        'Delete Category
        MyFile.Load(FileLoc)
        Dim MyNode As XmlNode = MyFile.SelectSingleNode(Navigate.addnewcategory)
        ' If the XPath matches nothing, or the top category that the file can't be saved without,
        ' nothing happens and no message is shown.
        If MyNode IsNot Nothing AndAlso MyNode IsNot MyFile.DocumentElement Then
            Dim MyDialogResult As MsgBoxResult = MsgBox("This will delete both the category and everything it contains.  Are You Sure?", vbYesNo, "Delete Category")
            If MyDialogResult = MsgBoxResult.Yes Then
                ' Removes the whole subtree, so every subcategory and Device inside goes with it.
                MyNode.ParentNode.RemoveChild(MyNode)
                MyFile.Save(FileLoc)
                MsgBox("The category and all of its items have been deleted")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close, whether after a save, a delete or a cancel button, so the main page
    ''' redraws its tree and grid from the current file.
    ''' </summary>
    Private Sub popup_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Navigate.LoadTree()
        Navigate.drawgrid()
    End Sub

  
End Class
