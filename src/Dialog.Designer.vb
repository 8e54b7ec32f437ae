<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Dialog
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dialog))
        Me.OKButton = New System.Windows.Forms.Button
        Me.btnUpd = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.GermanDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EnglishDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang3DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang4DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang5DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang6DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang7DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang8DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang9DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang10DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang11DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang12DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang13DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang14DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang15DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang16DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang17DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang18DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang19DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang20DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang21DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang22DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang23DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang24DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang25DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang26DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang27DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang28DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang29DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang30DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang31DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang32DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang33DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang34DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang35DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang36DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang37DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang38DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang39DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang40DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang41DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang42DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang43DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang44DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang45DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang46DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang47DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang48DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang49DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lang50DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RangeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TdictionaryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LANDMANDataSet = New Global.LANDMAN.LANDMANDataSet
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnIns = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TdictionaryTableAdapter = New Global.LANDMAN.LANDMANDataSetTableAdapters.tdictionaryTableAdapter
        Me.Image1 = New System.Windows.Forms.PictureBox
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TdictionaryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LANDMANDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.Image = My.Resources.Resources._10
        Me.OKButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OKButton.Location = New System.Drawing.Point(573, 473)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(130, 31)
        Me.OKButton.TabIndex = 17
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'btnUpd
        '
        Me.btnUpd.Image = My.Resources.Resources._28
        Me.btnUpd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpd.Location = New System.Drawing.Point(10, 111)
        Me.btnUpd.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUpd.Name = "btnUpd"
        Me.btnUpd.Size = New System.Drawing.Size(130, 26)
        Me.btnUpd.TabIndex = 16
        Me.btnUpd.Text = "Eintrag ändern"
        Me.btnUpd.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GermanDataGridViewTextBoxColumn, Me.EnglishDataGridViewTextBoxColumn, Me.Lang1DataGridViewTextBoxColumn, Me.Lang2DataGridViewTextBoxColumn, Me.Lang3DataGridViewTextBoxColumn, Me.Lang4DataGridViewTextBoxColumn, Me.Lang5DataGridViewTextBoxColumn, Me.Lang6DataGridViewTextBoxColumn, Me.Lang7DataGridViewTextBoxColumn, Me.Lang8DataGridViewTextBoxColumn, Me.Lang9DataGridViewTextBoxColumn, Me.Lang10DataGridViewTextBoxColumn, Me.Lang11DataGridViewTextBoxColumn, Me.Lang12DataGridViewTextBoxColumn, Me.Lang13DataGridViewTextBoxColumn, Me.Lang14DataGridViewTextBoxColumn, Me.Lang15DataGridViewTextBoxColumn, Me.Lang16DataGridViewTextBoxColumn, Me.Lang17DataGridViewTextBoxColumn, Me.Lang18DataGridViewTextBoxColumn, Me.Lang19DataGridViewTextBoxColumn, Me.Lang20DataGridViewTextBoxColumn, Me.Lang21DataGridViewTextBoxColumn, Me.Lang22DataGridViewTextBoxColumn, Me.Lang23DataGridViewTextBoxColumn, Me.Lang24DataGridViewTextBoxColumn, Me.Lang25DataGridViewTextBoxColumn, Me.Lang26DataGridViewTextBoxColumn, Me.Lang27DataGridViewTextBoxColumn, Me.Lang28DataGridViewTextBoxColumn, Me.Lang29DataGridViewTextBoxColumn, Me.Lang30DataGridViewTextBoxColumn, Me.Lang31DataGridViewTextBoxColumn, Me.Lang32DataGridViewTextBoxColumn, Me.Lang33DataGridViewTextBoxColumn, Me.Lang34DataGridViewTextBoxColumn, Me.Lang35DataGridViewTextBoxColumn, Me.Lang36DataGridViewTextBoxColumn, Me.Lang37DataGridViewTextBoxColumn, Me.Lang38DataGridViewTextBoxColumn, Me.Lang39DataGridViewTextBoxColumn, Me.Lang40DataGridViewTextBoxColumn, Me.Lang41DataGridViewTextBoxColumn, Me.Lang42DataGridViewTextBoxColumn, Me.Lang43DataGridViewTextBoxColumn, Me.Lang44DataGridViewTextBoxColumn, Me.Lang45DataGridViewTextBoxColumn, Me.Lang46DataGridViewTextBoxColumn, Me.Lang47DataGridViewTextBoxColumn, Me.Lang48DataGridViewTextBoxColumn, Me.Lang49DataGridViewTextBoxColumn, Me.Lang50DataGridViewTextBoxColumn, Me.RangeDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.TdictionaryBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(22, 21)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(467, 432)
        Me.DataGridView1.TabIndex = 13
        '
        'GermanDataGridViewTextBoxColumn
        '
        Me.GermanDataGridViewTextBoxColumn.DataPropertyName = "german"
        Me.GermanDataGridViewTextBoxColumn.HeaderText = "german"
        Me.GermanDataGridViewTextBoxColumn.Name = "GermanDataGridViewTextBoxColumn"
        Me.GermanDataGridViewTextBoxColumn.ReadOnly = True
        '
        'EnglishDataGridViewTextBoxColumn
        '
        Me.EnglishDataGridViewTextBoxColumn.DataPropertyName = "english"
        Me.EnglishDataGridViewTextBoxColumn.HeaderText = "english"
        Me.EnglishDataGridViewTextBoxColumn.Name = "EnglishDataGridViewTextBoxColumn"
        Me.EnglishDataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang1DataGridViewTextBoxColumn
        '
        Me.Lang1DataGridViewTextBoxColumn.DataPropertyName = "lang1"
        Me.Lang1DataGridViewTextBoxColumn.HeaderText = "lang1"
        Me.Lang1DataGridViewTextBoxColumn.Name = "Lang1DataGridViewTextBoxColumn"
        Me.Lang1DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang2DataGridViewTextBoxColumn
        '
        Me.Lang2DataGridViewTextBoxColumn.DataPropertyName = "lang2"
        Me.Lang2DataGridViewTextBoxColumn.HeaderText = "lang2"
        Me.Lang2DataGridViewTextBoxColumn.Name = "Lang2DataGridViewTextBoxColumn"
        Me.Lang2DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang3DataGridViewTextBoxColumn
        '
        Me.Lang3DataGridViewTextBoxColumn.DataPropertyName = "lang3"
        Me.Lang3DataGridViewTextBoxColumn.HeaderText = "lang3"
        Me.Lang3DataGridViewTextBoxColumn.Name = "Lang3DataGridViewTextBoxColumn"
        Me.Lang3DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang4DataGridViewTextBoxColumn
        '
        Me.Lang4DataGridViewTextBoxColumn.DataPropertyName = "lang4"
        Me.Lang4DataGridViewTextBoxColumn.HeaderText = "lang4"
        Me.Lang4DataGridViewTextBoxColumn.Name = "Lang4DataGridViewTextBoxColumn"
        Me.Lang4DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang5DataGridViewTextBoxColumn
        '
        Me.Lang5DataGridViewTextBoxColumn.DataPropertyName = "lang5"
        Me.Lang5DataGridViewTextBoxColumn.HeaderText = "lang5"
        Me.Lang5DataGridViewTextBoxColumn.Name = "Lang5DataGridViewTextBoxColumn"
        Me.Lang5DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang6DataGridViewTextBoxColumn
        '
        Me.Lang6DataGridViewTextBoxColumn.DataPropertyName = "lang6"
        Me.Lang6DataGridViewTextBoxColumn.HeaderText = "lang6"
        Me.Lang6DataGridViewTextBoxColumn.Name = "Lang6DataGridViewTextBoxColumn"
        Me.Lang6DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang7DataGridViewTextBoxColumn
        '
        Me.Lang7DataGridViewTextBoxColumn.DataPropertyName = "lang7"
        Me.Lang7DataGridViewTextBoxColumn.HeaderText = "lang7"
        Me.Lang7DataGridViewTextBoxColumn.Name = "Lang7DataGridViewTextBoxColumn"
        Me.Lang7DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang8DataGridViewTextBoxColumn
        '
        Me.Lang8DataGridViewTextBoxColumn.DataPropertyName = "lang8"
        Me.Lang8DataGridViewTextBoxColumn.HeaderText = "lang8"
        Me.Lang8DataGridViewTextBoxColumn.Name = "Lang8DataGridViewTextBoxColumn"
        Me.Lang8DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang9DataGridViewTextBoxColumn
        '
        Me.Lang9DataGridViewTextBoxColumn.DataPropertyName = "lang9"
        Me.Lang9DataGridViewTextBoxColumn.HeaderText = "lang9"
        Me.Lang9DataGridViewTextBoxColumn.Name = "Lang9DataGridViewTextBoxColumn"
        Me.Lang9DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang10DataGridViewTextBoxColumn
        '
        Me.Lang10DataGridViewTextBoxColumn.DataPropertyName = "lang10"
        Me.Lang10DataGridViewTextBoxColumn.HeaderText = "lang10"
        Me.Lang10DataGridViewTextBoxColumn.Name = "Lang10DataGridViewTextBoxColumn"
        Me.Lang10DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang11DataGridViewTextBoxColumn
        '
        Me.Lang11DataGridViewTextBoxColumn.DataPropertyName = "lang11"
        Me.Lang11DataGridViewTextBoxColumn.HeaderText = "lang11"
        Me.Lang11DataGridViewTextBoxColumn.Name = "Lang11DataGridViewTextBoxColumn"
        Me.Lang11DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang12DataGridViewTextBoxColumn
        '
        Me.Lang12DataGridViewTextBoxColumn.DataPropertyName = "lang12"
        Me.Lang12DataGridViewTextBoxColumn.HeaderText = "lang12"
        Me.Lang12DataGridViewTextBoxColumn.Name = "Lang12DataGridViewTextBoxColumn"
        Me.Lang12DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang13DataGridViewTextBoxColumn
        '
        Me.Lang13DataGridViewTextBoxColumn.DataPropertyName = "lang13"
        Me.Lang13DataGridViewTextBoxColumn.HeaderText = "lang13"
        Me.Lang13DataGridViewTextBoxColumn.Name = "Lang13DataGridViewTextBoxColumn"
        Me.Lang13DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang14DataGridViewTextBoxColumn
        '
        Me.Lang14DataGridViewTextBoxColumn.DataPropertyName = "lang14"
        Me.Lang14DataGridViewTextBoxColumn.HeaderText = "lang14"
        Me.Lang14DataGridViewTextBoxColumn.Name = "Lang14DataGridViewTextBoxColumn"
        Me.Lang14DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang15DataGridViewTextBoxColumn
        '
        Me.Lang15DataGridViewTextBoxColumn.DataPropertyName = "lang15"
        Me.Lang15DataGridViewTextBoxColumn.HeaderText = "lang15"
        Me.Lang15DataGridViewTextBoxColumn.Name = "Lang15DataGridViewTextBoxColumn"
        Me.Lang15DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang16DataGridViewTextBoxColumn
        '
        Me.Lang16DataGridViewTextBoxColumn.DataPropertyName = "lang16"
        Me.Lang16DataGridViewTextBoxColumn.HeaderText = "lang16"
        Me.Lang16DataGridViewTextBoxColumn.Name = "Lang16DataGridViewTextBoxColumn"
        Me.Lang16DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang17DataGridViewTextBoxColumn
        '
        Me.Lang17DataGridViewTextBoxColumn.DataPropertyName = "lang17"
        Me.Lang17DataGridViewTextBoxColumn.HeaderText = "lang17"
        Me.Lang17DataGridViewTextBoxColumn.Name = "Lang17DataGridViewTextBoxColumn"
        Me.Lang17DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang18DataGridViewTextBoxColumn
        '
        Me.Lang18DataGridViewTextBoxColumn.DataPropertyName = "lang18"
        Me.Lang18DataGridViewTextBoxColumn.HeaderText = "lang18"
        Me.Lang18DataGridViewTextBoxColumn.Name = "Lang18DataGridViewTextBoxColumn"
        Me.Lang18DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang19DataGridViewTextBoxColumn
        '
        Me.Lang19DataGridViewTextBoxColumn.DataPropertyName = "lang19"
        Me.Lang19DataGridViewTextBoxColumn.HeaderText = "lang19"
        Me.Lang19DataGridViewTextBoxColumn.Name = "Lang19DataGridViewTextBoxColumn"
        Me.Lang19DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang20DataGridViewTextBoxColumn
        '
        Me.Lang20DataGridViewTextBoxColumn.DataPropertyName = "lang20"
        Me.Lang20DataGridViewTextBoxColumn.HeaderText = "lang20"
        Me.Lang20DataGridViewTextBoxColumn.Name = "Lang20DataGridViewTextBoxColumn"
        Me.Lang20DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang21DataGridViewTextBoxColumn
        '
        Me.Lang21DataGridViewTextBoxColumn.DataPropertyName = "lang21"
        Me.Lang21DataGridViewTextBoxColumn.HeaderText = "lang21"
        Me.Lang21DataGridViewTextBoxColumn.Name = "Lang21DataGridViewTextBoxColumn"
        Me.Lang21DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang22DataGridViewTextBoxColumn
        '
        Me.Lang22DataGridViewTextBoxColumn.DataPropertyName = "lang22"
        Me.Lang22DataGridViewTextBoxColumn.HeaderText = "lang22"
        Me.Lang22DataGridViewTextBoxColumn.Name = "Lang22DataGridViewTextBoxColumn"
        Me.Lang22DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang23DataGridViewTextBoxColumn
        '
        Me.Lang23DataGridViewTextBoxColumn.DataPropertyName = "lang23"
        Me.Lang23DataGridViewTextBoxColumn.HeaderText = "lang23"
        Me.Lang23DataGridViewTextBoxColumn.Name = "Lang23DataGridViewTextBoxColumn"
        Me.Lang23DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang24DataGridViewTextBoxColumn
        '
        Me.Lang24DataGridViewTextBoxColumn.DataPropertyName = "lang24"
        Me.Lang24DataGridViewTextBoxColumn.HeaderText = "lang24"
        Me.Lang24DataGridViewTextBoxColumn.Name = "Lang24DataGridViewTextBoxColumn"
        Me.Lang24DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang25DataGridViewTextBoxColumn
        '
        Me.Lang25DataGridViewTextBoxColumn.DataPropertyName = "lang25"
        Me.Lang25DataGridViewTextBoxColumn.HeaderText = "lang25"
        Me.Lang25DataGridViewTextBoxColumn.Name = "Lang25DataGridViewTextBoxColumn"
        Me.Lang25DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang26DataGridViewTextBoxColumn
        '
        Me.Lang26DataGridViewTextBoxColumn.DataPropertyName = "lang26"
        Me.Lang26DataGridViewTextBoxColumn.HeaderText = "lang26"
        Me.Lang26DataGridViewTextBoxColumn.Name = "Lang26DataGridViewTextBoxColumn"
        Me.Lang26DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang27DataGridViewTextBoxColumn
        '
        Me.Lang27DataGridViewTextBoxColumn.DataPropertyName = "lang27"
        Me.Lang27DataGridViewTextBoxColumn.HeaderText = "lang27"
        Me.Lang27DataGridViewTextBoxColumn.Name = "Lang27DataGridViewTextBoxColumn"
        Me.Lang27DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang28DataGridViewTextBoxColumn
        '
        Me.Lang28DataGridViewTextBoxColumn.DataPropertyName = "lang28"
        Me.Lang28DataGridViewTextBoxColumn.HeaderText = "lang28"
        Me.Lang28DataGridViewTextBoxColumn.Name = "Lang28DataGridViewTextBoxColumn"
        Me.Lang28DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang29DataGridViewTextBoxColumn
        '
        Me.Lang29DataGridViewTextBoxColumn.DataPropertyName = "lang29"
        Me.Lang29DataGridViewTextBoxColumn.HeaderText = "lang29"
        Me.Lang29DataGridViewTextBoxColumn.Name = "Lang29DataGridViewTextBoxColumn"
        Me.Lang29DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang30DataGridViewTextBoxColumn
        '
        Me.Lang30DataGridViewTextBoxColumn.DataPropertyName = "lang30"
        Me.Lang30DataGridViewTextBoxColumn.HeaderText = "lang30"
        Me.Lang30DataGridViewTextBoxColumn.Name = "Lang30DataGridViewTextBoxColumn"
        Me.Lang30DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang31DataGridViewTextBoxColumn
        '
        Me.Lang31DataGridViewTextBoxColumn.DataPropertyName = "lang31"
        Me.Lang31DataGridViewTextBoxColumn.HeaderText = "lang31"
        Me.Lang31DataGridViewTextBoxColumn.Name = "Lang31DataGridViewTextBoxColumn"
        Me.Lang31DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang32DataGridViewTextBoxColumn
        '
        Me.Lang32DataGridViewTextBoxColumn.DataPropertyName = "lang32"
        Me.Lang32DataGridViewTextBoxColumn.HeaderText = "lang32"
        Me.Lang32DataGridViewTextBoxColumn.Name = "Lang32DataGridViewTextBoxColumn"
        Me.Lang32DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang33DataGridViewTextBoxColumn
        '
        Me.Lang33DataGridViewTextBoxColumn.DataPropertyName = "lang33"
        Me.Lang33DataGridViewTextBoxColumn.HeaderText = "lang33"
        Me.Lang33DataGridViewTextBoxColumn.Name = "Lang33DataGridViewTextBoxColumn"
        Me.Lang33DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang34DataGridViewTextBoxColumn
        '
        Me.Lang34DataGridViewTextBoxColumn.DataPropertyName = "lang34"
        Me.Lang34DataGridViewTextBoxColumn.HeaderText = "lang34"
        Me.Lang34DataGridViewTextBoxColumn.Name = "Lang34DataGridViewTextBoxColumn"
        Me.Lang34DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang35DataGridViewTextBoxColumn
        '
        Me.Lang35DataGridViewTextBoxColumn.DataPropertyName = "lang35"
        Me.Lang35DataGridViewTextBoxColumn.HeaderText = "lang35"
        Me.Lang35DataGridViewTextBoxColumn.Name = "Lang35DataGridViewTextBoxColumn"
        Me.Lang35DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang36DataGridViewTextBoxColumn
        '
        Me.Lang36DataGridViewTextBoxColumn.DataPropertyName = "lang36"
        Me.Lang36DataGridViewTextBoxColumn.HeaderText = "lang36"
        Me.Lang36DataGridViewTextBoxColumn.Name = "Lang36DataGridViewTextBoxColumn"
        Me.Lang36DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang37DataGridViewTextBoxColumn
        '
        Me.Lang37DataGridViewTextBoxColumn.DataPropertyName = "lang37"
        Me.Lang37DataGridViewTextBoxColumn.HeaderText = "lang37"
        Me.Lang37DataGridViewTextBoxColumn.Name = "Lang37DataGridViewTextBoxColumn"
        Me.Lang37DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang38DataGridViewTextBoxColumn
        '
        Me.Lang38DataGridViewTextBoxColumn.DataPropertyName = "lang38"
        Me.Lang38DataGridViewTextBoxColumn.HeaderText = "lang38"
        Me.Lang38DataGridViewTextBoxColumn.Name = "Lang38DataGridViewTextBoxColumn"
        Me.Lang38DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang39DataGridViewTextBoxColumn
        '
        Me.Lang39DataGridViewTextBoxColumn.DataPropertyName = "lang39"
        Me.Lang39DataGridViewTextBoxColumn.HeaderText = "lang39"
        Me.Lang39DataGridViewTextBoxColumn.Name = "Lang39DataGridViewTextBoxColumn"
        Me.Lang39DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang40DataGridViewTextBoxColumn
        '
        Me.Lang40DataGridViewTextBoxColumn.DataPropertyName = "lang40"
        Me.Lang40DataGridViewTextBoxColumn.HeaderText = "lang40"
        Me.Lang40DataGridViewTextBoxColumn.Name = "Lang40DataGridViewTextBoxColumn"
        Me.Lang40DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang41DataGridViewTextBoxColumn
        '
        Me.Lang41DataGridViewTextBoxColumn.DataPropertyName = "lang41"
        Me.Lang41DataGridViewTextBoxColumn.HeaderText = "lang41"
        Me.Lang41DataGridViewTextBoxColumn.Name = "Lang41DataGridViewTextBoxColumn"
        Me.Lang41DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang42DataGridViewTextBoxColumn
        '
        Me.Lang42DataGridViewTextBoxColumn.DataPropertyName = "lang42"
        Me.Lang42DataGridViewTextBoxColumn.HeaderText = "lang42"
        Me.Lang42DataGridViewTextBoxColumn.Name = "Lang42DataGridViewTextBoxColumn"
        Me.Lang42DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang43DataGridViewTextBoxColumn
        '
        Me.Lang43DataGridViewTextBoxColumn.DataPropertyName = "lang43"
        Me.Lang43DataGridViewTextBoxColumn.HeaderText = "lang43"
        Me.Lang43DataGridViewTextBoxColumn.Name = "Lang43DataGridViewTextBoxColumn"
        Me.Lang43DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang44DataGridViewTextBoxColumn
        '
        Me.Lang44DataGridViewTextBoxColumn.DataPropertyName = "lang44"
        Me.Lang44DataGridViewTextBoxColumn.HeaderText = "lang44"
        Me.Lang44DataGridViewTextBoxColumn.Name = "Lang44DataGridViewTextBoxColumn"
        Me.Lang44DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang45DataGridViewTextBoxColumn
        '
        Me.Lang45DataGridViewTextBoxColumn.DataPropertyName = "lang45"
        Me.Lang45DataGridViewTextBoxColumn.HeaderText = "lang45"
        Me.Lang45DataGridViewTextBoxColumn.Name = "Lang45DataGridViewTextBoxColumn"
        Me.Lang45DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang46DataGridViewTextBoxColumn
        '
        Me.Lang46DataGridViewTextBoxColumn.DataPropertyName = "lang46"
        Me.Lang46DataGridViewTextBoxColumn.HeaderText = "lang46"
        Me.Lang46DataGridViewTextBoxColumn.Name = "Lang46DataGridViewTextBoxColumn"
        Me.Lang46DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang47DataGridViewTextBoxColumn
        '
        Me.Lang47DataGridViewTextBoxColumn.DataPropertyName = "lang47"
        Me.Lang47DataGridViewTextBoxColumn.HeaderText = "lang47"
        Me.Lang47DataGridViewTextBoxColumn.Name = "Lang47DataGridViewTextBoxColumn"
        Me.Lang47DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang48DataGridViewTextBoxColumn
        '
        Me.Lang48DataGridViewTextBoxColumn.DataPropertyName = "lang48"
        Me.Lang48DataGridViewTextBoxColumn.HeaderText = "lang48"
        Me.Lang48DataGridViewTextBoxColumn.Name = "Lang48DataGridViewTextBoxColumn"
        Me.Lang48DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang49DataGridViewTextBoxColumn
        '
        Me.Lang49DataGridViewTextBoxColumn.DataPropertyName = "lang49"
        Me.Lang49DataGridViewTextBoxColumn.HeaderText = "lang49"
        Me.Lang49DataGridViewTextBoxColumn.Name = "Lang49DataGridViewTextBoxColumn"
        Me.Lang49DataGridViewTextBoxColumn.ReadOnly = True
        '
        'Lang50DataGridViewTextBoxColumn
        '
        Me.Lang50DataGridViewTextBoxColumn.DataPropertyName = "lang50"
        Me.Lang50DataGridViewTextBoxColumn.HeaderText = "lang50"
        Me.Lang50DataGridViewTextBoxColumn.Name = "Lang50DataGridViewTextBoxColumn"
        Me.Lang50DataGridViewTextBoxColumn.ReadOnly = True
        '
        'RangeDataGridViewTextBoxColumn
        '
        Me.RangeDataGridViewTextBoxColumn.DataPropertyName = "range"
        Me.RangeDataGridViewTextBoxColumn.HeaderText = "range"
        Me.RangeDataGridViewTextBoxColumn.Name = "RangeDataGridViewTextBoxColumn"
        Me.RangeDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TdictionaryBindingSource
        '
        Me.TdictionaryBindingSource.DataMember = "tdictionary"
        Me.TdictionaryBindingSource.DataSource = Me.LANDMANDataSet
        '
        'LANDMANDataSet
        '
        Me.LANDMANDataSet.DataSetName = "LANDMANDataSet"
        Me.LANDMANDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnUpd)
        Me.GroupBox1.Controls.Add(Me.btnIns)
        Me.GroupBox1.Controls.Add(Me.btnDel)
        Me.GroupBox1.Location = New System.Drawing.Point(563, 40)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Size = New System.Drawing.Size(152, 150)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'btnIns
        '
        Me.btnIns.Image = My.Resources.Resources._11
        Me.btnIns.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIns.Location = New System.Drawing.Point(10, 75)
        Me.btnIns.Margin = New System.Windows.Forms.Padding(0)
        Me.btnIns.Name = "btnIns"
        Me.btnIns.Size = New System.Drawing.Size(130, 25)
        Me.btnIns.TabIndex = 15
        Me.btnIns.Text = "    Eintrag hinzufügen"
        Me.btnIns.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Image = My.Resources.Resources._12
        Me.btnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDel.Location = New System.Drawing.Point(10, 13)
        Me.btnDel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(130, 25)
        Me.btnDel.TabIndex = 14
        Me.btnDel.Text = "Eintrag löschen"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'TdictionaryTableAdapter
        '
        Me.TdictionaryTableAdapter.ClearBeforeFill = True
        '
        'Image1
        '
        Me.Image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(22, 489)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(261, 31)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 12
        Me.Image1.TabStop = False
        '
        'Dialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 523)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Image1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Dialog"
        Me.Text = "Wörterbuch"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TdictionaryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LANDMANDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents btnUpd As System.Windows.Forms.Button
    Friend WithEvents btnIns As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TdictionaryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LANDMANDataSet As Global.LANDMAN.LANDMANDataSet
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TdictionaryTableAdapter As Global.LANDMAN.LANDMANDataSetTableAdapters.tdictionaryTableAdapter
    Friend WithEvents GermanDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnglishDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang3DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang4DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang5DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang6DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang7DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang8DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang9DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang10DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang11DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang12DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang13DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang14DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang15DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang16DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang17DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang18DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang19DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang20DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang21DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang22DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang23DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang24DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang25DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang26DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang27DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang28DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang29DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang30DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang31DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang32DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang33DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang34DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang35DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang36DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang37DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang38DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang39DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang40DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang41DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang42DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang43DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang44DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang45DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang46DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang47DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang48DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang49DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lang50DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RangeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
