<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Navigate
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
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.colname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colpkg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldesc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colloc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colvalue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colnumvalue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colqty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colsrc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colpartnum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coldate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnedit = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Location = New System.Drawing.Point(12, 12)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.PathSeparator = "/"
        Me.TreeView1.Size = New System.Drawing.Size(200, 440)
        Me.TreeView1.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colname, Me.colpkg, Me.coldesc, Me.colloc, Me.colvalue, Me.colnumvalue, Me.colqty, Me.colprice, Me.colsrc, Me.colpartnum, Me.coldate})
        Me.DataGridView1.Location = New System.Drawing.Point(218, 12)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(670, 440)
        Me.DataGridView1.TabIndex = 1
        '
        'colname
        '
        Me.colname.HeaderText = "Name"
        Me.colname.Name = "colname"
        Me.colname.ReadOnly = True
        '
        'colpkg
        '
        Me.colpkg.HeaderText = "Pkg"
        Me.colpkg.Name = "colpkg"
        Me.colpkg.ReadOnly = True
        '
        'coldesc
        '
        Me.coldesc.HeaderText = "Description"
        Me.coldesc.Name = "coldesc"
        Me.coldesc.ReadOnly = True
        '
        'colloc
        '
        Me.colloc.HeaderText = "Location"
        Me.colloc.Name = "colloc"
        Me.colloc.ReadOnly = True
        '
        'colvalue
        '
        Me.colvalue.HeaderText = "Value"
        Me.colvalue.Name = "colvalue"
        Me.colvalue.ReadOnly = True
        '
        'colnumvalue
        '
        Me.colnumvalue.HeaderText = "Value_Num"
        Me.colnumvalue.Name = "colnumvalue"
        Me.colnumvalue.ReadOnly = True
        '
        'colqty
        '
        Me.colqty.HeaderText = "Qty"
        Me.colqty.Name = "colqty"
        Me.colqty.ReadOnly = True
        '
        'colprice
        '
        Me.colprice.HeaderText = "Cost"
        Me.colprice.Name = "colprice"
        Me.colprice.ReadOnly = True
        '
        'colsrc
        '
        Me.colsrc.HeaderText = "Source"
        Me.colsrc.Name = "colsrc"
        Me.colsrc.ReadOnly = True
        '
        'colpartnum
        '
        Me.colpartnum.HeaderText = "Partnum"
        Me.colpartnum.Name = "colpartnum"
        Me.colpartnum.ReadOnly = True
        '
        'coldate
        '
        Me.coldate.HeaderText = "Date"
        Me.coldate.Name = "coldate"
        Me.coldate.ReadOnly = True
        '
        'btnedit
        '
        Me.btnedit.Location = New System.Drawing.Point(12, 460)
        Me.btnedit.Name = "btnedit"
        Me.btnedit.Size = New System.Drawing.Size(100, 23)
        Me.btnedit.TabIndex = 2
        Me.btnedit.Text = "Open Editor"
        Me.btnedit.UseVisualStyleBackColor = True
        '
        'Navigate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 495)
        Me.Controls.Add(Me.btnedit)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TreeView1)
        Me.Name = "Navigate"
        Me.Text = "Formulary"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents colname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpkg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colloc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colvalue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colnumvalue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colqty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colsrc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colpartnum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coldate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnedit As System.Windows.Forms.Button
End Class
