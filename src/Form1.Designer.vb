<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.TxtSourceFolder = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtTargetFolder = New System.Windows.Forms.TextBox()
        Me.DGV_P12 = New System.Windows.Forms.DataGridView()
        Me.DGV_TQ6 = New System.Windows.Forms.DataGridView()
        Me.DgvDrive = New System.Windows.Forms.DataGridView()
        Me.Drive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtSelectedDrive = New System.Windows.Forms.TextBox()
        Me.LstDriveLabel = New System.Windows.Forms.ListBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BtnCopy = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.P12_Chk = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.P12_Filename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnCari = New System.Windows.Forms.Button()
        Me.TQ6_Filename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        CType(Me.DGV_P12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_TQ6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OFD
        '
        Me.OFD.FileName = "OFD"
        '
        'TxtSourceFolder
        '
        Me.TxtSourceFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSourceFolder.Location = New System.Drawing.Point(250, 68)
        Me.TxtSourceFolder.Name = "TxtSourceFolder"
        Me.TxtSourceFolder.Size = New System.Drawing.Size(412, 26)
        Me.TxtSourceFolder.TabIndex = 3
        Me.TxtSourceFolder.Text = "C:\Program Files (x86)\TrustedQSL"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(56, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Folder LOTW"
        '
        'TxtTargetFolder
        '
        Me.TxtTargetFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTargetFolder.Location = New System.Drawing.Point(144, 374)
        Me.TxtTargetFolder.Name = "TxtTargetFolder"
        Me.TxtTargetFolder.Size = New System.Drawing.Size(412, 26)
        Me.TxtTargetFolder.TabIndex = 5
        '
        'DGV_P12
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGV_P12.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_P12.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_P12.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_P12.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.P12_Filename, Me.P12_Chk})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_P12.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_P12.Location = New System.Drawing.Point(60, 100)
        Me.DGV_P12.Name = "DGV_P12"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_P12.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_P12.RowHeadersVisible = False
        Me.DGV_P12.Size = New System.Drawing.Size(315, 124)
        Me.DGV_P12.TabIndex = 370
        '
        'DGV_TQ6
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_TQ6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_TQ6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_TQ6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TQ6_Filename, Me.DataGridViewCheckBoxColumn1})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_TQ6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGV_TQ6.Location = New System.Drawing.Point(417, 100)
        Me.DGV_TQ6.Name = "DGV_TQ6"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_TQ6.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGV_TQ6.RowHeadersVisible = False
        Me.DGV_TQ6.Size = New System.Drawing.Size(371, 124)
        Me.DGV_TQ6.TabIndex = 371
        '
        'DgvDrive
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvDrive.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DgvDrive.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDrive.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Drive})
        Me.DgvDrive.Location = New System.Drawing.Point(60, 236)
        Me.DgvDrive.Name = "DgvDrive"
        Me.DgvDrive.RowHeadersVisible = False
        Me.DgvDrive.Size = New System.Drawing.Size(54, 119)
        Me.DgvDrive.TabIndex = 372
        '
        'Drive
        '
        Me.Drive.HeaderText = "Drive"
        Me.Drive.MaxInputLength = 4
        Me.Drive.Name = "Drive"
        Me.Drive.Width = 50
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(141, 358)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 377
        Me.Label4.Text = "Target Folder"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(60, 358)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 376
        Me.Label5.Text = "Target Drive"
        '
        'TxtSelectedDrive
        '
        Me.TxtSelectedDrive.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSelectedDrive.Location = New System.Drawing.Point(63, 374)
        Me.TxtSelectedDrive.Name = "TxtSelectedDrive"
        Me.TxtSelectedDrive.Size = New System.Drawing.Size(60, 26)
        Me.TxtSelectedDrive.TabIndex = 375
        '
        'LstDriveLabel
        '
        Me.LstDriveLabel.Enabled = False
        Me.LstDriveLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstDriveLabel.FormattingEnabled = True
        Me.LstDriveLabel.ItemHeight = 20
        Me.LstDriveLabel.Location = New System.Drawing.Point(144, 251)
        Me.LstDriveLabel.Name = "LstDriveLabel"
        Me.LstDriveLabel.Size = New System.Drawing.Size(276, 104)
        Me.LstDriveLabel.TabIndex = 374
        '
        'Timer1
        '
        '
        'BtnCopy
        '
        Me.BtnCopy.Location = New System.Drawing.Point(587, 377)
        Me.BtnCopy.Name = "BtnCopy"
        Me.BtnCopy.Size = New System.Drawing.Size(75, 23)
        Me.BtnCopy.TabIndex = 378
        Me.BtnCopy.Text = "Copy"
        Me.BtnCopy.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(54, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(495, 31)
        Me.Label1.TabIndex = 379
        Me.Label1.Text = "Pembuatan Back Up file p12 dan tq6 "
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Items.AddRange(New Object() {"Lakukan back up file p12 dan tq6 dengan :", "1. kirim 2 file tersebut ke email pribadi Anda", "2. upload ke Google Drive Anda", "3. copy ke flash disk"})
        Me.ListBox1.Location = New System.Drawing.Point(60, 417)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(335, 124)
        Me.ListBox1.TabIndex = 380
        '
        'P12_Chk
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.NullValue = False
        Me.P12_Chk.DefaultCellStyle = DataGridViewCellStyle9
        Me.P12_Chk.HeaderText = "Select"
        Me.P12_Chk.Name = "P12_Chk"
        Me.P12_Chk.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.P12_Chk.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.P12_Chk.Width = 60
        '
        'P12_Filename
        '
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P12_Filename.DefaultCellStyle = DataGridViewCellStyle10
        Me.P12_Filename.HeaderText = "File p12"
        Me.P12_Filename.Name = "P12_Filename"
        Me.P12_Filename.Width = 250
        '
        'BtnCari
        '
        Me.BtnCari.Location = New System.Drawing.Point(687, 68)
        Me.BtnCari.Name = "BtnCari"
        Me.BtnCari.Size = New System.Drawing.Size(75, 23)
        Me.BtnCari.TabIndex = 381
        Me.BtnCari.Text = "Cari"
        Me.BtnCari.UseVisualStyleBackColor = True
        '
        'TQ6_Filename
        '
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TQ6_Filename.DefaultCellStyle = DataGridViewCellStyle11
        Me.TQ6_Filename.HeaderText = "File tq6"
        Me.TQ6_Filename.Name = "TQ6_Filename"
        Me.TQ6_Filename.Width = 300
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Select"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewCheckBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewCheckBoxColumn1.Width = 60
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 577)
        Me.Controls.Add(Me.BtnCari)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnCopy)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtSelectedDrive)
        Me.Controls.Add(Me.LstDriveLabel)
        Me.Controls.Add(Me.DgvDrive)
        Me.Controls.Add(Me.DGV_TQ6)
        Me.Controls.Add(Me.DGV_P12)
        Me.Controls.Add(Me.TxtTargetFolder)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtSourceFolder)
        Me.Name = "Form1"
        Me.Text = "Copy File p12 dan tq6"
        CType(Me.DGV_P12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_TQ6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvDrive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OFD As OpenFileDialog
    Friend WithEvents TxtSourceFolder As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtTargetFolder As TextBox
    Friend WithEvents DGV_P12 As DataGridView
    Friend WithEvents DGV_TQ6 As DataGridView
    Friend WithEvents DgvDrive As DataGridView
    Friend WithEvents Drive As DataGridViewTextBoxColumn
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtSelectedDrive As TextBox
    Friend WithEvents LstDriveLabel As ListBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents BtnCopy As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents P12_Filename As DataGridViewTextBoxColumn
    Friend WithEvents P12_Chk As DataGridViewCheckBoxColumn
    Friend WithEvents BtnCari As Button
    Friend WithEvents TQ6_Filename As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As DataGridViewCheckBoxColumn
End Class
