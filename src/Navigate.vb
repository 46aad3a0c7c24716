Imports System.Xml

''' <summary>
''' The main window: the category tree of the inventory file and the items of the selected
''' category. The editor (popup) reads the three paths below and calls LoadTree and drawgrid
''' through the default instance.
''' </summary>
Public Class Navigate
    Dim MyFile As New XmlDocument()
    ''' <summary>
    ''' The same relative path as popup's, looked up in the current working directory.
    ''' </summary>
    Dim FileLoc As String = "Formulary.xml"
    ''' <summary>
    ''' The XPath of the Device in the selected row, blank when no row is selected.
    ''' </summary>
    Public origindata As String = ""
    ''' <summary>
    ''' The XPath of the selected category: new items go into it, new categories go under it, and
    ''' Delete Current Category removes it.
    ''' </summary>
    Public newcategory As String = ""
    Public addnewcategory As String = ""

    Private Sub Navigate_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LoadTree()
    End Sub

    ''' <summary>
    ''' Rereads the file and rebuilds the tree of categories: every element but a Device, whose
    ''' fields are not categories either.
    ''' </summary>
    Sub LoadTree()
        MyFile.Load(FileLoc)
        TreeView1.Nodes.Clear()
        TreeView1.Nodes.Add(AddCategory(MyFile.DocumentElement))
        TreeView1.ExpandAll()
    End Sub

    Function AddCategory(MyNode As XmlNode) As TreeNode
        Dim branch As New TreeNode(MyNode.Name)
        For Each child As XmlNode In MyNode.ChildNodes
            If child.NodeType = XmlNodeType.Element AndAlso child.Name <> "Device" Then branch.Nodes.Add(AddCategory(child))
        Next
        Return branch
    End Function

    ''' <summary>
    ''' Lists the Devices directly inside the selected category, reading their fields by position
    ''' as popup does. Each row keeps the XPath of its Device in its Tag. No row is selected
    ''' afterwards, so no item is the one to edit until a row is chosen.
    ''' </summary>
    Sub drawgrid()
        DataGridView1.Rows.Clear()
        If newcategory <> "" Then
            MyFile.Load(FileLoc)
            Dim MyNode As XmlNode = MyFile.SelectSingleNode(newcategory)
            If MyNode IsNot Nothing Then
                Dim position As Integer = 0
                For Each device As XmlNode In MyNode.SelectNodes("Device")
                    position += 1
                    Dim row As DataGridViewRow = DataGridView1.Rows(DataGridView1.Rows.Add())
                    For i = 0 To 10
                        row.Cells(i).Value = device.ChildNodes(i).InnerText
                    Next
                    row.Tag = newcategory & "/Device[" & position & "]"
                Next
            End If
        End If
        DataGridView1.ClearSelection()
        origindata = ""
    End Sub

    Private Sub TreeView1_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' FullPath joins the names from the root with the PathSeparator "/".
        newcategory = "/" & e.Node.FullPath
        addnewcategory = newcategory
        drawgrid()
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.SelectedRows.Count > 0 Then
            origindata = DataGridView1.SelectedRows(0).Tag
        Else
            origindata = ""
        End If
    End Sub

    Private Sub btnedit_Click(sender As System.Object, e As System.EventArgs) Handles btnedit.Click
        popup.Show()
    End Sub
End Class
