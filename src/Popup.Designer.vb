<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class popup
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(popup))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnEditDelete = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtfrm2date = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtFrm2src = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtfrm2partnum = New System.Windows.Forms.TextBox()
        Me.txtfrm2price = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtfrm2loc = New System.Windows.Forms.TextBox()
        Me.BtnEditexit = New System.Windows.Forms.Button()
        Me.BtnEditclear = New System.Windows.Forms.Button()
        Me.BtnEditsave = New System.Windows.Forms.Button()
        Me.BtnEditgetdata = New System.Windows.Forms.Button()
        Me.BtnEditsetdata = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pixeditloc = New System.Windows.Forms.PictureBox()
        Me.txtfrm2pkg = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtfrm2numvalue = New System.Windows.Forms.TextBox()
        Me.txtfrm2value = New System.Windows.Forms.TextBox()
        Me.txtfrm2qty = New System.Windows.Forms.TextBox()
        Me.txtfrm2desc = New System.Windows.Forms.TextBox()
        Me.PixEditItem = New System.Windows.Forms.PictureBox()
        Me.txtfrm2name = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtpath = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnsetnewloc = New System.Windows.Forms.Button()
        Me.btnsetnewpix = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtnewdate = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtnewsrc = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtnewpartnum = New System.Windows.Forms.TextBox()
        Me.txtnewprice = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtnewloc = New System.Windows.Forms.TextBox()
        Me.btnnewexit = New System.Windows.Forms.Button()
        Me.btnnewclear = New System.Windows.Forms.Button()
        Me.btnnewsave = New System.Windows.Forms.Button()
        Me.btnnewdataset = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PixNewLoc = New System.Windows.Forms.PictureBox()
        Me.txtnewpkg = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtnewnumvalue = New System.Windows.Forms.TextBox()
        Me.txtnewvalue = New System.Windows.Forms.TextBox()
        Me.txtnewqty = New System.Windows.Forms.TextBox()
        Me.txtnewdesc = New System.Windows.Forms.TextBox()
        Me.PixNewItem = New System.Windows.Forms.PictureBox()
        Me.txtnewname = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtnewpath = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txtcatdel = New System.Windows.Forms.TextBox()
        Me.Btndelcat = New System.Windows.Forms.Button()
        Me.btncatcanx = New System.Windows.Forms.Button()
        Me.btnaddcat = New System.Windows.Forms.Button()
        Me.lblnewcat = New System.Windows.Forms.Label()
        Me.txtnewcat = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pixeditloc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PixEditItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PixNewLoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PixNewItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(5, 15)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(650, 622)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnEditDelete)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txtfrm2loc)
        Me.TabPage1.Controls.Add(Me.BtnEditexit)
        Me.TabPage1.Controls.Add(Me.BtnEditclear)
        Me.TabPage1.Controls.Add(Me.BtnEditsave)
        Me.TabPage1.Controls.Add(Me.BtnEditgetdata)
        Me.TabPage1.Controls.Add(Me.BtnEditsetdata)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.pixeditloc)
        Me.TabPage1.Controls.Add(Me.txtfrm2pkg)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtfrm2numvalue)
        Me.TabPage1.Controls.Add(Me.txtfrm2value)
        Me.TabPage1.Controls.Add(Me.txtfrm2qty)
        Me.TabPage1.Controls.Add(Me.txtfrm2desc)
        Me.TabPage1.Controls.Add(Me.PixEditItem)
        Me.TabPage1.Controls.Add(Me.txtfrm2name)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtpath)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(642, 596)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Edit"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnEditDelete
        '
        Me.btnEditDelete.Location = New System.Drawing.Point(360, 560)
        Me.btnEditDelete.Name = "btnEditDelete"
        Me.btnEditDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnEditDelete.TabIndex = 19
        Me.btnEditDelete.Text = "Delete"
        Me.btnEditDelete.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtfrm2date)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtFrm2src)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtfrm2partnum)
        Me.GroupBox1.Controls.Add(Me.txtfrm2price)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 328)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(278, 139)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Purchase Info"
        '
        'txtfrm2date
        '
        Me.txtfrm2date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfrm2date.Location = New System.Drawing.Point(86, 21)
        Me.txtfrm2date.Name = "txtfrm2date"
        Me.txtfrm2date.Size = New System.Drawing.Size(100, 20)
        Me.txtfrm2date.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(30, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 16)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Date"
        '
        'txtFrm2src
        '
        Me.txtFrm2src.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrm2src.Location = New System.Drawing.Point(86, 47)
        Me.txtFrm2src.Name = "txtFrm2src"
        Me.txtFrm2src.Size = New System.Drawing.Size(189, 20)
        Me.txtFrm2src.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 16)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Source"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(2, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 16)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Part Number"
        '
        'txtfrm2partnum
        '
        Me.txtfrm2partnum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfrm2partnum.Location = New System.Drawing.Point(86, 76)
        Me.txtfrm2partnum.Name = "txtfrm2partnum"
        Me.txtfrm2partnum.Size = New System.Drawing.Size(189, 20)
        Me.txtfrm2partnum.TabIndex = 10
        '
        'txtfrm2price
        '
        Me.txtfrm2price.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfrm2price.Location = New System.Drawing.Point(86, 103)
        Me.txtfrm2price.Name = "txtfrm2price"
        Me.txtfrm2price.Size = New System.Drawing.Size(100, 20)
        Me.txtfrm2price.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(30, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 16)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Price"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(373, 502)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Location"
        '
        'txtfrm2loc
        '
        Me.txtfrm2loc.Location = New System.Drawing.Point(427, 500)
        Me.txtfrm2loc.Name = "txtfrm2loc"
        Me.txtfrm2loc.Size = New System.Drawing.Size(210, 20)
        Me.txtfrm2loc.TabIndex = 13
        '
        'BtnEditexit
        '
        Me.BtnEditexit.Location = New System.Drawing.Point(504, 561)
        Me.BtnEditexit.Name = "BtnEditexit"
        Me.BtnEditexit.Size = New System.Drawing.Size(75, 23)
        Me.BtnEditexit.TabIndex = 17
        Me.BtnEditexit.Text = "Exit"
        Me.BtnEditexit.UseVisualStyleBackColor = True
        '
        'BtnEditclear
        '
        Me.BtnEditclear.Location = New System.Drawing.Point(191, 559)
        Me.BtnEditclear.Name = "BtnEditclear"
        Me.BtnEditclear.Size = New System.Drawing.Size(75, 23)
        Me.BtnEditclear.TabIndex = 18
        Me.BtnEditclear.Text = "Clear"
        Me.BtnEditclear.UseVisualStyleBackColor = True
        '
        'BtnEditsave
        '
        Me.BtnEditsave.Location = New System.Drawing.Point(35, 556)
        Me.BtnEditsave.Name = "BtnEditsave"
        Me.BtnEditsave.Size = New System.Drawing.Size(75, 23)
        Me.BtnEditsave.TabIndex = 16
        Me.BtnEditsave.Text = "Save"
        Me.BtnEditsave.UseVisualStyleBackColor = True
        '
        'BtnEditgetdata
        '
        Me.BtnEditgetdata.Location = New System.Drawing.Point(214, 477)
        Me.BtnEditgetdata.Name = "BtnEditgetdata"
        Me.BtnEditgetdata.Size = New System.Drawing.Size(75, 38)
        Me.BtnEditgetdata.TabIndex = 12
        Me.BtnEditgetdata.Text = "Get Datasheet"
        Me.BtnEditgetdata.UseVisualStyleBackColor = True
        '
        'BtnEditsetdata
        '
        Me.BtnEditsetdata.Location = New System.Drawing.Point(26, 479)
        Me.BtnEditsetdata.Name = "BtnEditsetdata"
        Me.BtnEditsetdata.Size = New System.Drawing.Size(67, 36)
        Me.BtnEditsetdata.TabIndex = 15
        Me.BtnEditsetdata.Text = "Set Datasheet"
        Me.BtnEditsetdata.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(269, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Package"
        '
        'pixeditloc
        '
        Me.pixeditloc.Location = New System.Drawing.Point(326, 330)
        Me.pixeditloc.Name = "pixeditloc"
        Me.pixeditloc.Size = New System.Drawing.Size(311, 161)
        Me.pixeditloc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pixeditloc.TabIndex = 17
        Me.pixeditloc.TabStop = False
        '
        'txtfrm2pkg
        '
        Me.txtfrm2pkg.Location = New System.Drawing.Point(337, 99)
        Me.txtfrm2pkg.Name = "txtfrm2pkg"
        Me.txtfrm2pkg.Size = New System.Drawing.Size(100, 20)
        Me.txtfrm2pkg.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(245, 71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Value, Numeric"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Value"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Qty"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 181)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Description"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Name"
        '
        'txtfrm2numvalue
        '
        Me.txtfrm2numvalue.Location = New System.Drawing.Point(334, 69)
        Me.txtfrm2numvalue.Name = "txtfrm2numvalue"
        Me.txtfrm2numvalue.Size = New System.Drawing.Size(100, 20)
        Me.txtfrm2numvalue.TabIndex = 3
        '
        'txtfrm2value
        '
        Me.txtfrm2value.Location = New System.Drawing.Point(65, 68)
        Me.txtfrm2value.Name = "txtfrm2value"
        Me.txtfrm2value.Size = New System.Drawing.Size(100, 20)
        Me.txtfrm2value.TabIndex = 2
        '
        'txtfrm2qty
        '
        Me.txtfrm2qty.Location = New System.Drawing.Point(66, 102)
        Me.txtfrm2qty.Name = "txtfrm2qty"
        Me.txtfrm2qty.Size = New System.Drawing.Size(100, 20)
        Me.txtfrm2qty.TabIndex = 4
        '
        'txtfrm2desc
        '
        Me.txtfrm2desc.Location = New System.Drawing.Point(81, 181)
        Me.txtfrm2desc.Multiline = True
        Me.txtfrm2desc.Name = "txtfrm2desc"
        Me.txtfrm2desc.Size = New System.Drawing.Size(557, 134)
        Me.txtfrm2desc.TabIndex = 7
        '
        'PixEditItem
        '
        Me.PixEditItem.Location = New System.Drawing.Point(439, 0)
        Me.PixEditItem.Name = "PixEditItem"
        Me.PixEditItem.Size = New System.Drawing.Size(200, 166)
        Me.PixEditItem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PixEditItem.TabIndex = 3
        Me.PixEditItem.TabStop = False
        '
        'txtfrm2name
        '
        Me.txtfrm2name.Location = New System.Drawing.Point(66, 38)
        Me.txtfrm2name.Name = "txtfrm2name"
        Me.txtfrm2name.Size = New System.Drawing.Size(325, 20)
        Me.txtfrm2name.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Path"
        '
        'txtpath
        '
        Me.txtpath.Location = New System.Drawing.Point(66, 7)
        Me.txtpath.Name = "txtpath"
        Me.txtpath.Size = New System.Drawing.Size(357, 20)
        Me.txtpath.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnsetnewloc)
        Me.TabPage2.Controls.Add(Me.btnsetnewpix)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.txtnewloc)
        Me.TabPage2.Controls.Add(Me.btnnewexit)
        Me.TabPage2.Controls.Add(Me.btnnewclear)
        Me.TabPage2.Controls.Add(Me.btnnewsave)
        Me.TabPage2.Controls.Add(Me.btnnewdataset)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.PixNewLoc)
        Me.TabPage2.Controls.Add(Me.txtnewpkg)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.txtnewnumvalue)
        Me.TabPage2.Controls.Add(Me.txtnewvalue)
        Me.TabPage2.Controls.Add(Me.txtnewqty)
        Me.TabPage2.Controls.Add(Me.txtnewdesc)
        Me.TabPage2.Controls.Add(Me.PixNewItem)
        Me.TabPage2.Controls.Add(Me.txtnewname)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.txtnewpath)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(642, 596)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Enter New"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnsetnewloc
        '
        Me.btnsetnewloc.Location = New System.Drawing.Point(293, 501)
        Me.btnsetnewloc.Name = "btnsetnewloc"
        Me.btnsetnewloc.Size = New System.Drawing.Size(75, 36)
        Me.btnsetnewloc.TabIndex = 61
        Me.btnsetnewloc.Text = "Set Location Picture"
        Me.btnsetnewloc.UseVisualStyleBackColor = True
        '
        'btnsetnewpix
        '
        Me.btnsetnewpix.Location = New System.Drawing.Point(353, 137)
        Me.btnsetnewpix.Name = "btnsetnewpix"
        Me.btnsetnewpix.Size = New System.Drawing.Size(75, 36)
        Me.btnsetnewpix.TabIndex = 60
        Me.btnsetnewpix.Text = "Set Item Picture"
        Me.btnsetnewpix.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtnewdate)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtnewsrc)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtnewpartnum)
        Me.GroupBox2.Controls.Add(Me.txtnewprice)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(10, 334)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(278, 139)
        Me.GroupBox2.TabIndex = 59
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Purchase Info"
        '
        'txtnewdate
        '
        Me.txtnewdate.Location = New System.Drawing.Point(86, 21)
        Me.txtnewdate.Name = "txtnewdate"
        Me.txtnewdate.Size = New System.Drawing.Size(100, 22)
        Me.txtnewdate.TabIndex = 39
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(30, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 16)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Date"
        '
        'txtnewsrc
        '
        Me.txtnewsrc.Location = New System.Drawing.Point(85, 47)
        Me.txtnewsrc.Name = "txtnewsrc"
        Me.txtnewsrc.Size = New System.Drawing.Size(189, 22)
        Me.txtnewsrc.TabIndex = 40
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 16)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Source"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(2, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 16)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Part Number"
        '
        'txtnewpartnum
        '
        Me.txtnewpartnum.Location = New System.Drawing.Point(84, 76)
        Me.txtnewpartnum.Name = "txtnewpartnum"
        Me.txtnewpartnum.Size = New System.Drawing.Size(192, 22)
        Me.txtnewpartnum.TabIndex = 41
        '
        'txtnewprice
        '
        Me.txtnewprice.Location = New System.Drawing.Point(83, 103)
        Me.txtnewprice.Name = "txtnewprice"
        Me.txtnewprice.Size = New System.Drawing.Size(100, 22)
        Me.txtnewprice.TabIndex = 42
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(30, 109)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 16)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Price"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(371, 508)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "Location"
        '
        'txtnewloc
        '
        Me.txtnewloc.Location = New System.Drawing.Point(425, 506)
        Me.txtnewloc.Name = "txtnewloc"
        Me.txtnewloc.Size = New System.Drawing.Size(210, 20)
        Me.txtnewloc.TabIndex = 57
        '
        'btnnewexit
        '
        Me.btnnewexit.Location = New System.Drawing.Point(502, 567)
        Me.btnnewexit.Name = "btnnewexit"
        Me.btnnewexit.Size = New System.Drawing.Size(75, 23)
        Me.btnnewexit.TabIndex = 55
        Me.btnnewexit.Text = "Exit"
        Me.btnnewexit.UseVisualStyleBackColor = True
        '
        'btnnewclear
        '
        Me.btnnewclear.Location = New System.Drawing.Point(264, 564)
        Me.btnnewclear.Name = "btnnewclear"
        Me.btnnewclear.Size = New System.Drawing.Size(75, 23)
        Me.btnnewclear.TabIndex = 54
        Me.btnnewclear.Text = "Clear"
        Me.btnnewclear.UseVisualStyleBackColor = True
        '
        'btnnewsave
        '
        Me.btnnewsave.Location = New System.Drawing.Point(33, 562)
        Me.btnnewsave.Name = "btnnewsave"
        Me.btnnewsave.Size = New System.Drawing.Size(75, 23)
        Me.btnnewsave.TabIndex = 53
        Me.btnnewsave.Text = "Save"
        Me.btnnewsave.UseVisualStyleBackColor = True
        '
        'btnnewdataset
        '
        Me.btnnewdataset.Location = New System.Drawing.Point(19, 489)
        Me.btnnewdataset.Name = "btnnewdataset"
        Me.btnnewdataset.Size = New System.Drawing.Size(67, 36)
        Me.btnnewdataset.TabIndex = 43
        Me.btnnewdataset.Text = "Set Datasheet"
        Me.btnnewdataset.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(267, 108)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 13)
        Me.Label18.TabIndex = 50
        Me.Label18.Text = "Package"
        '
        'PixNewLoc
        '
        Me.PixNewLoc.Location = New System.Drawing.Point(324, 336)
        Me.PixNewLoc.Name = "PixNewLoc"
        Me.PixNewLoc.Size = New System.Drawing.Size(311, 161)
        Me.PixNewLoc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PixNewLoc.TabIndex = 49
        Me.PixNewLoc.TabStop = False
        '
        'txtnewpkg
        '
        Me.txtnewpkg.Location = New System.Drawing.Point(335, 105)
        Me.txtnewpkg.Name = "txtnewpkg"
        Me.txtnewpkg.Size = New System.Drawing.Size(100, 20)
        Me.txtnewpkg.TabIndex = 36
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(243, 77)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(79, 13)
        Me.Label19.TabIndex = 47
        Me.Label19.Text = "Value, Numeric"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(11, 79)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(34, 13)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "Value"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(20, 112)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(23, 13)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "Qty"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(5, 187)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 13)
        Me.Label22.TabIndex = 44
        Me.Label22.Text = "Description"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 13)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "Name"
        '
        'txtnewnumvalue
        '
        Me.txtnewnumvalue.Location = New System.Drawing.Point(332, 75)
        Me.txtnewnumvalue.Name = "txtnewnumvalue"
        Me.txtnewnumvalue.Size = New System.Drawing.Size(100, 20)
        Me.txtnewnumvalue.TabIndex = 34
        '
        'txtnewvalue
        '
        Me.txtnewvalue.Location = New System.Drawing.Point(63, 74)
        Me.txtnewvalue.Name = "txtnewvalue"
        Me.txtnewvalue.Size = New System.Drawing.Size(100, 20)
        Me.txtnewvalue.TabIndex = 33
        '
        'txtnewqty
        '
        Me.txtnewqty.Location = New System.Drawing.Point(64, 108)
        Me.txtnewqty.Name = "txtnewqty"
        Me.txtnewqty.Size = New System.Drawing.Size(100, 20)
        Me.txtnewqty.TabIndex = 35
        '
        'txtnewdesc
        '
        Me.txtnewdesc.Location = New System.Drawing.Point(67, 184)
        Me.txtnewdesc.Multiline = True
        Me.txtnewdesc.Name = "txtnewdesc"
        Me.txtnewdesc.Size = New System.Drawing.Size(557, 134)
        Me.txtnewdesc.TabIndex = 38
        '
        'PixNewItem
        '
        Me.PixNewItem.Location = New System.Drawing.Point(434, -1)
        Me.PixNewItem.Name = "PixNewItem"
        Me.PixNewItem.Size = New System.Drawing.Size(200, 166)
        Me.PixNewItem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PixNewItem.TabIndex = 38
        Me.PixNewItem.TabStop = False
        '
        'txtnewname
        '
        Me.txtnewname.Location = New System.Drawing.Point(64, 44)
        Me.txtnewname.Name = "txtnewname"
        Me.txtnewname.Size = New System.Drawing.Size(325, 20)
        Me.txtnewname.TabIndex = 32
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(9, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 13)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "Path"
        '
        'txtnewpath
        '
        Me.txtnewpath.Location = New System.Drawing.Point(64, 13)
        Me.txtnewpath.Name = "txtnewpath"
        Me.txtnewpath.Size = New System.Drawing.Size(357, 20)
        Me.txtnewpath.TabIndex = 99
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.Controls.Add(Me.txtcatdel)
        Me.TabPage3.Controls.Add(Me.Btndelcat)
        Me.TabPage3.Controls.Add(Me.btncatcanx)
        Me.TabPage3.Controls.Add(Me.btnaddcat)
        Me.TabPage3.Controls.Add(Me.lblnewcat)
        Me.TabPage3.Controls.Add(Me.txtnewcat)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(642, 596)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Add New Category"
        '
        'txtcatdel
        '
        Me.txtcatdel.BackColor = System.Drawing.SystemColors.Control
        Me.txtcatdel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtcatdel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcatdel.Location = New System.Drawing.Point(25, 221)
        Me.txtcatdel.Name = "txtcatdel"
        Me.txtcatdel.Size = New System.Drawing.Size(590, 15)
        Me.txtcatdel.TabIndex = 4
        '
        'Btndelcat
        '
        Me.Btndelcat.Location = New System.Drawing.Point(278, 310)
        Me.Btndelcat.Name = "Btndelcat"
        Me.Btndelcat.Size = New System.Drawing.Size(75, 49)
        Me.Btndelcat.TabIndex = 3
        Me.Btndelcat.Text = "Delete Current Category"
        Me.Btndelcat.UseVisualStyleBackColor = True
        '
        'btncatcanx
        '
        Me.btncatcanx.Location = New System.Drawing.Point(402, 308)
        Me.btncatcanx.Name = "btncatcanx"
        Me.btncatcanx.Size = New System.Drawing.Size(75, 50)
        Me.btncatcanx.TabIndex = 2
        Me.btncatcanx.Text = "Cancel"
        Me.btncatcanx.UseVisualStyleBackColor = True
        '
        'btnaddcat
        '
        Me.btnaddcat.Location = New System.Drawing.Point(167, 309)
        Me.btnaddcat.Name = "btnaddcat"
        Me.btnaddcat.Size = New System.Drawing.Size(75, 49)
        Me.btnaddcat.TabIndex = 1
        Me.btnaddcat.Text = "Add Category"
        Me.btnaddcat.UseVisualStyleBackColor = True
        '
        'lblnewcat
        '
        Me.lblnewcat.AutoSize = True
        Me.lblnewcat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnewcat.Location = New System.Drawing.Point(89, 146)
        Me.lblnewcat.Name = "lblnewcat"
        Me.lblnewcat.Size = New System.Drawing.Size(145, 16)
        Me.lblnewcat.TabIndex = 1
        Me.lblnewcat.Text = "Category Name To Add:"
        '
        'txtnewcat
        '
        Me.txtnewcat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnewcat.Location = New System.Drawing.Point(261, 143)
        Me.txtnewcat.Name = "txtnewcat"
        Me.txtnewcat.Size = New System.Drawing.Size(178, 22)
        Me.txtnewcat.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(660, 638)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "popup"
        Me.Text = "Formulary - Editor"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pixeditloc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PixEditItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PixNewLoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PixNewItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents BtnEditexit As System.Windows.Forms.Button
    Friend WithEvents BtnEditclear As System.Windows.Forms.Button
    Friend WithEvents BtnEditsave As System.Windows.Forms.Button
    Friend WithEvents BtnEditgetdata As System.Windows.Forms.Button
    Friend WithEvents BtnEditsetdata As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtfrm2date As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pixeditloc As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtfrm2pkg As System.Windows.Forms.TextBox
    Friend WithEvents txtFrm2src As System.Windows.Forms.TextBox
    Friend WithEvents txtfrm2price As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtfrm2numvalue As System.Windows.Forms.TextBox
    Friend WithEvents txtfrm2value As System.Windows.Forms.TextBox
    Friend WithEvents txtfrm2qty As System.Windows.Forms.TextBox
    Friend WithEvents txtfrm2desc As System.Windows.Forms.TextBox
    Friend WithEvents PixEditItem As System.Windows.Forms.PictureBox
    Friend WithEvents txtfrm2name As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtpath As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtfrm2loc As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtfrm2partnum As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnEditDelete As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtnewdate As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtnewsrc As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtnewpartnum As System.Windows.Forms.TextBox
    Friend WithEvents txtnewprice As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtnewloc As System.Windows.Forms.TextBox
    Friend WithEvents btnnewexit As System.Windows.Forms.Button
    Friend WithEvents btnnewclear As System.Windows.Forms.Button
    Friend WithEvents btnnewsave As System.Windows.Forms.Button
    Friend WithEvents btnnewdataset As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PixNewLoc As System.Windows.Forms.PictureBox
    Friend WithEvents txtnewpkg As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtnewnumvalue As System.Windows.Forms.TextBox
    Friend WithEvents txtnewvalue As System.Windows.Forms.TextBox
    Friend WithEvents txtnewqty As System.Windows.Forms.TextBox
    Friend WithEvents txtnewdesc As System.Windows.Forms.TextBox
    Friend WithEvents PixNewItem As System.Windows.Forms.PictureBox
    Friend WithEvents txtnewname As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtnewpath As System.Windows.Forms.TextBox
    Friend WithEvents btnsetnewloc As System.Windows.Forms.Button
    Friend WithEvents btnsetnewpix As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btncatcanx As System.Windows.Forms.Button
    Friend WithEvents btnaddcat As System.Windows.Forms.Button
    Friend WithEvents lblnewcat As System.Windows.Forms.Label
    Friend WithEvents txtnewcat As System.Windows.Forms.TextBox
    Friend WithEvents Btndelcat As System.Windows.Forms.Button
    Friend WithEvents txtcatdel As System.Windows.Forms.TextBox
End Class
