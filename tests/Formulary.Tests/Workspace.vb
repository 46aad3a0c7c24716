Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Xml
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A Datasheets folder of the test's own, made the working directory, and a driver that answers
''' the modal windows (message boxes, the open-file dialog, the editor) from a Timer.
''' </summary>
Public Class Workspace
    Implements IDisposable

    Const Item As String = "<Device><Name>{0}</Name><Pkg>0805</Pkg><Description>resistor</Description><Location>Bin 1</Location><Value>10k</Value><Value_Num>10000</Value_Num><Qty>5</Qty><Cost>0.1</Cost><Source>Shop</Source><Partnum>RC{0}</Partnum><Date>2026</Date><Datasheet>{1}</Datasheet><Location_Pix>{2}</Location_Pix><Pix>{3}</Pix></Device>"
    ''' <summary>What the editor says when it opens with no row selected.</summary>
    Public Const NoItem As String = "There is no item selected.  Return to the main page and select an item to edit"
    Public ReadOnly Folder As String
    ''' <summary>What each message box said, in order.</summary>
    Public ReadOnly Said As New List(Of String)
    ReadOnly poster As New Control()

    Public Shared Function Device(name As String, Optional datasheet As String = "", Optional locationpix As String = "", Optional pix As String = "") As String
        Return String.Format(Item, name, datasheet, locationpix, pix)
    End Function

    ''' <summary>Makes Datasheets/ with Formulary.xml holding root, Images/, Locations/ and no_image.jpg.</summary>
    Public Sub New(root As String)
        Folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "Datasheets")
        Directory.CreateDirectory(Path.Combine(Folder, "Images"))
        Directory.CreateDirectory(Path.Combine(Folder, "Locations"))
        File.WriteAllText(Path.Combine(Folder, "Formulary.xml"), root)
        Picture("no_image.jpg")
        Environment.CurrentDirectory = Folder
        Dim handle = poster.Handle
    End Sub

    ''' <summary>Makes a picture at name inside Datasheets/, side pixels square.</summary>
    Public Sub Picture(name As String, Optional side As Integer = 4)
        Using bmp As New Drawing.Bitmap(side, side)
            bmp.Save(Path.Combine(Folder, name), Drawing.Imaging.ImageFormat.Jpeg)
        End Using
    End Sub

    Public ReadOnly Property Main As Global.Formulary.Navigate
        Get
            Return Global.Formulary.My.MyProject.Forms.Navigate
        End Get
    End Property

    Public ReadOnly Property Editor As Global.Formulary.popup
        Get
            Return Global.Formulary.My.MyProject.Forms.popup
        End Get
    End Property

    ''' <summary>The text of the node that xpath selects in the file now, Nothing where there is none.</summary>
    Public Function Read(xpath As String) As String
        Return Load().SelectSingleNode(xpath)?.InnerText
    End Function

    Function Load() As XmlDocument
        Dim doc As New XmlDocument()
        doc.Load(Path.Combine(Folder, "Formulary.xml"))
        Return doc
    End Function

    ''' <summary>Changes the file behind the program's back, as another editor would.</summary>
    Public Sub Change(xpath As String, text As String)
        Dim doc = Load()
        doc.SelectSingleNode(xpath).InnerText = text
        doc.Save(Path.Combine(Folder, "Formulary.xml"))
    End Sub

    ''' <summary>The path of every category in the main window's tree, in order.</summary>
    Public Function Categories(Optional nodes As TreeNodeCollection = Nothing) As List(Of String)
        Dim found As New List(Of String)
        For Each node As TreeNode In If(nodes, Main.TreeView1.Nodes)
            found.Add(node.FullPath)
            found.AddRange(Categories(node.Nodes))
        Next
        Return found
    End Function

    ''' <summary>The first field of each row in the main window's grid.</summary>
    Public Function Rows() As List(Of String)
        Return Main.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToList()
    End Function

    ''' <summary>Shows the main window and selects the category at path, then the row of the item at index (from 0).</summary>
    Public Sub Browse(path As String, Optional index As Integer = -1)
        Main.Show()
        Dim node As TreeNode = Main.TreeView1.Nodes(0)
        For Each name In path.Split("/"c).Skip(2)
            node = node.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = name)
        Next
        Main.TreeView1.SelectedNode = node
        If index >= 0 Then Main.DataGridView1.Rows(index).Selected = True
    End Sub

    ''' <summary>
    ''' Runs start, which opens a modal window, while a Timer posts one step a tick to the message
    ''' loop: a step may open another modal window, which the next step answers. What is still
    ''' open a while after the last step is closed, so that a broken job fails rather than hangs.
    ''' </summary>
    Public Sub Drive(start As Action, ParamArray steps As Action())
        Dim done As Integer = 0
        Dim idle As Integer = 0
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    If done < steps.Length Then
                        poster.BeginInvoke(steps(done))
                        done += 1
                    Else
                        idle += 1
                        If idle = 30 Then
                            For Each form As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
                                Said.Add("left open: " & form.Text)
                                form.Close()
                            Next
                        End If
                    End If
                End Sub
            timer.Start()
            start()
        End Using
        Assert.Equal(steps.Length, done)
    End Sub

    ''' <summary>Opens the editor from the main window, and runs the steps until it closes.</summary>
    Public Sub Edit(ParamArray steps As Action())
        Drive(Sub()
                  Main.btnedit.PerformClick()
                  Do While Application.OpenForms.OfType(Of Global.Formulary.popup).Any()
                      Application.DoEvents()
                      Threading.Thread.Sleep(10)
                  Loop
              End Sub, steps)
    End Sub

    ''' <summary>A step that records what the open message box says and answers it.</summary>
    Public Function Answer(Optional result As DialogResult = DialogResult.OK) As Action
        Return Sub()
                   Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                   If box Is Nothing Then
                       Said.Add("no message box")
                   Else
                       Said.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                       box.DialogResult = result
                   End If
               End Sub
    End Function

    ''' <summary>
    ''' A step that chooses file in the editor's open-file dialog as a user types it: first its
    ''' folder, which the dialog goes to, then the file. Where file is Nothing, it cancels.
    ''' </summary>
    Public Function Choose(file As String) As Action
        Return Sub()
                   Dim dialog As OpenFileDialog = Editor.OpenFileDialog1
                   If file Is Nothing Then
                       CType(Part(dialog, "cancelButton"), Button).PerformClick()
                       Return
                   End If
                   Dim chosen As String = Path.Combine(Folder, file)
                   For Each typed In {Path.GetDirectoryName(chosen), chosen}
                       Part(dialog, "fileNameComboBox").Text = typed
                       CType(Part(dialog, "openSaveButton"), Button).PerformClick()
                   Next
               End Sub
    End Function

    Shared Function Part(dialog As FileDialog, name As String) As Control
        Return GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
    End Function

    ''' <summary>A click on a control that has no PerformClick, such as a PictureBox.</summary>
    Public Shared Sub Click(target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.Formulary.My.MyProject.Forms.popup = Nothing
        Global.Formulary.My.MyProject.Forms.Navigate = Nothing
        poster.Dispose()
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Path.GetDirectoryName(Folder), True)
    End Sub
End Class
