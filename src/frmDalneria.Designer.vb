Partial Class frmDalneria
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDalneria))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.dgGohan2 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.dgGohan1 = New System.Windows.Forms.DataGridView
        Me.Gohan1Cal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Gohan1Check = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Gohan1Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Gohan1Suryou = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.dgSusi2 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn7 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label138 = New System.Windows.Forms.Label
        Me.dgSusi1 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn8 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.dgOkazu = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label29 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.dgMen = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label37 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.dgPan = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label36 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.dgKudamono = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn5 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label35 = New System.Windows.Forms.Label
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.dgNomimono = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn6 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label134 = New System.Windows.Forms.Label
        Me.btnDaietto = New System.Windows.Forms.Button
        Me.btnHonSaito = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnKekka = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.btnSyouhiCal = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.btnSesyuCalClear = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtKekka = New System.Windows.Forms.RichTextBox
        Me.txtSesyuCal = New System.Windows.Forms.RichTextBox
        Me.txtSyouhiCal = New System.Windows.Forms.RichTextBox
        Me.btnTojiru = New System.Windows.Forms.Button
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label56 = New System.Windows.Forms.Label
        Me.txtKaji22 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtKaji21 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtKaji20 = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtKaji19 = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtKaji18 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtKaji17 = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtKaji16 = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtKaji15 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtKaji23 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtKaji25 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtKaji24 = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtKaji14 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtKaji13 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtKaji12 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtKaji11 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtKaji10 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtKaji09 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtKaji08 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtKaji07 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtKaji06 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtKaji05 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtKaji04 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtKaji03 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtKaji02 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtKaji01 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Label98 = New System.Windows.Forms.Label
        Me.txtIdou17 = New System.Windows.Forms.TextBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.txtIdou16 = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.txtIdou15 = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.txtIdou14 = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.txtIdou13 = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.txtIdou12 = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.txtIdou11 = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.txtIdou10 = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.txtIdou18 = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.txtIdou09 = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.txtIdou08 = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.txtIdou07 = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.txtIdou06 = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.txtIdou05 = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.txtIdou04 = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtIdou03 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtIdou02 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtIdou01 = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Label132 = New System.Windows.Forms.Label
        Me.txtSports16 = New System.Windows.Forms.TextBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.txtSports15 = New System.Windows.Forms.TextBox
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.txtSports14 = New System.Windows.Forms.TextBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.txtSports13 = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.txtSports12 = New System.Windows.Forms.TextBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.txtSports17 = New System.Windows.Forms.TextBox
        Me.Label123 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.txtSports11 = New System.Windows.Forms.TextBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.txtSports10 = New System.Windows.Forms.TextBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.txtSports09 = New System.Windows.Forms.TextBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.txtSports08 = New System.Windows.Forms.TextBox
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.txtSports07 = New System.Windows.Forms.TextBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.txtSports06 = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.txtSports05 = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label106 = New System.Windows.Forms.Label
        Me.txtSports04 = New System.Windows.Forms.TextBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.txtSports03 = New System.Windows.Forms.TextBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.txtSports02 = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.txtSports01 = New System.Windows.Forms.TextBox
        Me.Label101 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtCalKei = New System.Windows.Forms.TextBox
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtWeight = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.picBn = New System.Windows.Forms.PictureBox
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgGohan2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgGohan1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.dgSusi2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgSusi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.dgOkazu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.dgMen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.dgPan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.dgKudamono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.dgNomimono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picBn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(3, 45)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(594, 208)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(586, 182)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ご飯類"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 62.40876!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.59124!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgGohan2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dgGohan1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(580, 176)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'dgGohan2
        '
        Me.dgGohan2.AllowUserToAddRows = False
        Me.dgGohan2.AllowUserToDeleteRows = False
        Me.dgGohan2.AllowUserToResizeColumns = False
        Me.dgGohan2.AllowUserToResizeRows = False
        Me.dgGohan2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGohan2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.dgGohan2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgGohan2.Location = New System.Drawing.Point(365, 29)
        Me.dgGohan2.MultiSelect = False
        Me.dgGohan2.Name = "dgGohan2"
        Me.dgGohan2.RowHeadersVisible = False
        Me.dgGohan2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgGohan2.RowTemplate.Height = 25
        Me.dgGohan2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgGohan2.Size = New System.Drawing.Size(209, 141)
        Me.dgGohan2.TabIndex = 197
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "カロリー"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = ""
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn1.Width = 30
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "説明"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 110
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 40
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(6, 3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(350, 20)
        Me.Label34.TabIndex = 195
        Me.Label34.Text = "・ご飯茶碗の目安（茶碗の底部がふくらんでいないタイプ）"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label33.Location = New System.Drawing.Point(365, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(209, 20)
        Me.Label33.TabIndex = 193
        Me.Label33.Text = "※以下、ご飯１８０ｇ"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgGohan1
        '
        Me.dgGohan1.AllowUserToAddRows = False
        Me.dgGohan1.AllowUserToDeleteRows = False
        Me.dgGohan1.AllowUserToResizeColumns = False
        Me.dgGohan1.AllowUserToResizeRows = False
        Me.dgGohan1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgGohan1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Gohan1Cal, Me.Gohan1Check, Me.Gohan1Name, Me.Gohan1Suryou})
        Me.dgGohan1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgGohan1.Location = New System.Drawing.Point(6, 29)
        Me.dgGohan1.MultiSelect = False
        Me.dgGohan1.Name = "dgGohan1"
        Me.dgGohan1.RowHeadersVisible = False
        Me.dgGohan1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgGohan1.RowTemplate.Height = 25
        Me.dgGohan1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgGohan1.Size = New System.Drawing.Size(350, 141)
        Me.dgGohan1.TabIndex = 196
        '
        'Gohan1Cal
        '
        Me.Gohan1Cal.HeaderText = "カロリー"
        Me.Gohan1Cal.Name = "Gohan1Cal"
        Me.Gohan1Cal.Visible = False
        '
        'Gohan1Check
        '
        Me.Gohan1Check.HeaderText = ""
        Me.Gohan1Check.Name = "Gohan1Check"
        Me.Gohan1Check.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Gohan1Check.Width = 30
        '
        'Gohan1Name
        '
        Me.Gohan1Name.HeaderText = "説明"
        Me.Gohan1Name.Name = "Gohan1Name"
        Me.Gohan1Name.ReadOnly = True
        Me.Gohan1Name.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Gohan1Name.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Gohan1Name.Width = 250
        '
        'Gohan1Suryou
        '
        Me.Gohan1Suryou.HeaderText = "数量"
        Me.Gohan1Suryou.MaxInputLength = 2
        Me.Gohan1Suryou.Name = "Gohan1Suryou"
        Me.Gohan1Suryou.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Gohan1Suryou.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Gohan1Suryou.Width = 40
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(586, 182)
        Me.TabPage10.TabIndex = 7
        Me.TabPage10.Text = "寿司類"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.36101!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.63899!))
        Me.TableLayoutPanel7.Controls.Add(Me.dgSusi2, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label138, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.dgSusi1, 0, 1)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(586, 182)
        Me.TableLayoutPanel7.TabIndex = 1
        '
        'dgSusi2
        '
        Me.dgSusi2.AllowUserToAddRows = False
        Me.dgSusi2.AllowUserToDeleteRows = False
        Me.dgSusi2.AllowUserToResizeColumns = False
        Me.dgSusi2.AllowUserToResizeRows = False
        Me.dgSusi2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSusi2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn23, Me.DataGridViewCheckBoxColumn7, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25})
        Me.dgSusi2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSusi2.Location = New System.Drawing.Point(299, 29)
        Me.dgSusi2.MultiSelect = False
        Me.dgSusi2.Name = "dgSusi2"
        Me.dgSusi2.RowHeadersVisible = False
        Me.dgSusi2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgSusi2.RowTemplate.Height = 25
        Me.dgSusi2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgSusi2.Size = New System.Drawing.Size(281, 147)
        Me.dgSusi2.TabIndex = 197
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "カロリー"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewCheckBoxColumn7
        '
        Me.DataGridViewCheckBoxColumn7.HeaderText = ""
        Me.DataGridViewCheckBoxColumn7.Name = "DataGridViewCheckBoxColumn7"
        Me.DataGridViewCheckBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn7.Width = 30
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "説明"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 185
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn25.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 40
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label138.Location = New System.Drawing.Point(299, 3)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(281, 20)
        Me.Label138.TabIndex = 193
        Me.Label138.Text = "※以下　寿司飯込み1皿2個"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgSusi1
        '
        Me.dgSusi1.AllowUserToAddRows = False
        Me.dgSusi1.AllowUserToDeleteRows = False
        Me.dgSusi1.AllowUserToResizeColumns = False
        Me.dgSusi1.AllowUserToResizeRows = False
        Me.dgSusi1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSusi1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn26, Me.DataGridViewCheckBoxColumn8, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28})
        Me.dgSusi1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgSusi1.Location = New System.Drawing.Point(6, 29)
        Me.dgSusi1.MultiSelect = False
        Me.dgSusi1.Name = "dgSusi1"
        Me.dgSusi1.RowHeadersVisible = False
        Me.dgSusi1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgSusi1.RowTemplate.Height = 25
        Me.dgSusi1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgSusi1.Size = New System.Drawing.Size(284, 147)
        Me.dgSusi1.TabIndex = 196
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "カロリー"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewCheckBoxColumn8
        '
        Me.DataGridViewCheckBoxColumn8.HeaderText = ""
        Me.DataGridViewCheckBoxColumn8.Name = "DataGridViewCheckBoxColumn8"
        Me.DataGridViewCheckBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn8.Width = 30
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "説明"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Width = 185
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn28.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Width = 40
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(586, 182)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "おかず類"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.dgOkazu, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label29, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(586, 182)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'dgOkazu
        '
        Me.dgOkazu.AllowUserToAddRows = False
        Me.dgOkazu.AllowUserToDeleteRows = False
        Me.dgOkazu.AllowUserToResizeColumns = False
        Me.dgOkazu.AllowUserToResizeRows = False
        Me.dgOkazu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOkazu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewCheckBoxColumn3, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13})
        Me.dgOkazu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOkazu.Location = New System.Drawing.Point(6, 29)
        Me.dgOkazu.MultiSelect = False
        Me.dgOkazu.Name = "dgOkazu"
        Me.dgOkazu.RowHeadersVisible = False
        Me.dgOkazu.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgOkazu.RowTemplate.Height = 25
        Me.dgOkazu.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgOkazu.Size = New System.Drawing.Size(574, 147)
        Me.dgOkazu.TabIndex = 198
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "カロリー"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 130
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.HeaderText = ""
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn3.Width = 30
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "説明"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 300
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn13.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 40
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Location = New System.Drawing.Point(6, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(574, 20)
        Me.Label29.TabIndex = 199
        Me.Label29.Text = "目安：1人前"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(586, 182)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "麺・冷凍食品類"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.dgMen, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label37, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(586, 182)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'dgMen
        '
        Me.dgMen.AllowUserToAddRows = False
        Me.dgMen.AllowUserToDeleteRows = False
        Me.dgMen.AllowUserToResizeColumns = False
        Me.dgMen.AllowUserToResizeRows = False
        Me.dgMen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10})
        Me.dgMen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMen.Location = New System.Drawing.Point(6, 29)
        Me.dgMen.MultiSelect = False
        Me.dgMen.Name = "dgMen"
        Me.dgMen.RowHeadersVisible = False
        Me.dgMen.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgMen.RowTemplate.Height = 25
        Me.dgMen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgMen.Size = New System.Drawing.Size(574, 147)
        Me.dgMen.TabIndex = 199
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "カロリー"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 130
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.HeaderText = ""
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn2.Width = 30
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "説明"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 300
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn10.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 40
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Location = New System.Drawing.Point(6, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(574, 20)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "目安：1人前"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(586, 182)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "パン・菓子類"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.dgPan, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label36, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(586, 182)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'dgPan
        '
        Me.dgPan.AllowUserToAddRows = False
        Me.dgPan.AllowUserToDeleteRows = False
        Me.dgPan.AllowUserToResizeColumns = False
        Me.dgPan.AllowUserToResizeRows = False
        Me.dgPan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPan.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn14, Me.DataGridViewCheckBoxColumn4, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        Me.dgPan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPan.Location = New System.Drawing.Point(6, 29)
        Me.dgPan.MultiSelect = False
        Me.dgPan.Name = "dgPan"
        Me.dgPan.RowHeadersVisible = False
        Me.dgPan.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgPan.RowTemplate.Height = 25
        Me.dgPan.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgPan.Size = New System.Drawing.Size(574, 147)
        Me.dgPan.TabIndex = 200
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "カロリー"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 130
        '
        'DataGridViewCheckBoxColumn4
        '
        Me.DataGridViewCheckBoxColumn4.HeaderText = ""
        Me.DataGridViewCheckBoxColumn4.Name = "DataGridViewCheckBoxColumn4"
        Me.DataGridViewCheckBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn4.Width = 30
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "説明"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 300
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn16.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 40
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label36.Location = New System.Drawing.Point(6, 3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(574, 20)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "目安：1個"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(586, 182)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "果物・野菜類"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(580, 176)
        Me.Panel4.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.dgKudamono, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label35, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(580, 176)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'dgKudamono
        '
        Me.dgKudamono.AllowUserToAddRows = False
        Me.dgKudamono.AllowUserToDeleteRows = False
        Me.dgKudamono.AllowUserToResizeColumns = False
        Me.dgKudamono.AllowUserToResizeRows = False
        Me.dgKudamono.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgKudamono.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn17, Me.DataGridViewCheckBoxColumn5, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19})
        Me.dgKudamono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgKudamono.Location = New System.Drawing.Point(6, 29)
        Me.dgKudamono.MultiSelect = False
        Me.dgKudamono.Name = "dgKudamono"
        Me.dgKudamono.RowHeadersVisible = False
        Me.dgKudamono.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgKudamono.RowTemplate.Height = 25
        Me.dgKudamono.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgKudamono.Size = New System.Drawing.Size(568, 141)
        Me.dgKudamono.TabIndex = 201
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "カロリー"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 130
        '
        'DataGridViewCheckBoxColumn5
        '
        Me.DataGridViewCheckBoxColumn5.HeaderText = ""
        Me.DataGridViewCheckBoxColumn5.Name = "DataGridViewCheckBoxColumn5"
        Me.DataGridViewCheckBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn5.Width = 30
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "説明"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 300
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn19.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 40
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label35.Location = New System.Drawing.Point(6, 3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(568, 20)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "目安：100g"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(586, 182)
        Me.TabPage9.TabIndex = 6
        Me.TabPage9.Text = "乳製品・飲み物類"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.OutsetPartial
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.dgNomimono, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label134, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(586, 182)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'dgNomimono
        '
        Me.dgNomimono.AllowUserToAddRows = False
        Me.dgNomimono.AllowUserToDeleteRows = False
        Me.dgNomimono.AllowUserToResizeColumns = False
        Me.dgNomimono.AllowUserToResizeRows = False
        Me.dgNomimono.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgNomimono.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn20, Me.DataGridViewCheckBoxColumn6, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22})
        Me.dgNomimono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNomimono.Location = New System.Drawing.Point(6, 29)
        Me.dgNomimono.MultiSelect = False
        Me.dgNomimono.Name = "dgNomimono"
        Me.dgNomimono.RowHeadersVisible = False
        Me.dgNomimono.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgNomimono.RowTemplate.Height = 25
        Me.dgNomimono.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgNomimono.Size = New System.Drawing.Size(574, 147)
        Me.dgNomimono.TabIndex = 202
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "カロリー"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 130
        '
        'DataGridViewCheckBoxColumn6
        '
        Me.DataGridViewCheckBoxColumn6.HeaderText = ""
        Me.DataGridViewCheckBoxColumn6.Name = "DataGridViewCheckBoxColumn6"
        Me.DataGridViewCheckBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn6.Width = 30
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "説明"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 300
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn22.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 40
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label134.Location = New System.Drawing.Point(6, 3)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(574, 20)
        Me.Label134.TabIndex = 4
        Me.Label134.Text = "目安：コップ1杯"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDaietto
        '
        Me.btnDaietto.Location = New System.Drawing.Point(533, 623)
        Me.btnDaietto.Name = "btnDaietto"
        Me.btnDaietto.Size = New System.Drawing.Size(93, 23)
        Me.btnDaietto.TabIndex = 10
        Me.btnDaietto.Text = "ダイエットサイト"
        Me.btnDaietto.UseVisualStyleBackColor = True
        '
        'btnHonSaito
        '
        Me.btnHonSaito.Location = New System.Drawing.Point(533, 589)
        Me.btnHonSaito.Name = "btnHonSaito"
        Me.btnHonSaito.Size = New System.Drawing.Size(93, 23)
        Me.btnHonSaito.TabIndex = 9
        Me.btnHonSaito.Text = "シーナ本サイト"
        Me.btnHonSaito.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(549, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(77, 23)
        Me.btnHelp.TabIndex = 2
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnKekka
        '
        Me.btnKekka.ForeColor = System.Drawing.Color.Red
        Me.btnKekka.Location = New System.Drawing.Point(23, 534)
        Me.btnKekka.Name = "btnKekka"
        Me.btnKekka.Size = New System.Drawing.Size(148, 23)
        Me.btnKekka.TabIndex = 5
        Me.btnKekka.Text = "カロリー消費の差を見る"
        Me.btnKekka.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(565, 27)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 15)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "kｃａｌ"
        '
        'btnSyouhiCal
        '
        Me.btnSyouhiCal.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSyouhiCal.Location = New System.Drawing.Point(372, 19)
        Me.btnSyouhiCal.Name = "btnSyouhiCal"
        Me.btnSyouhiCal.Size = New System.Drawing.Size(126, 23)
        Me.btnSyouhiCal.TabIndex = 2
        Me.btnSyouhiCal.Text = "入力内容をクリアする"
        Me.btnSyouhiCal.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(530, 566)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(96, 15)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "▼購入はこちら"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(20, 566)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(151, 15)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "(C)シーナコーポレーション"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(566, 25)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 15)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "kｃａｌ"
        '
        'btnSesyuCalClear
        '
        Me.btnSesyuCalClear.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSesyuCalClear.Location = New System.Drawing.Point(411, 16)
        Me.btnSesyuCalClear.Name = "btnSesyuCalClear"
        Me.btnSesyuCalClear.Size = New System.Drawing.Size(91, 23)
        Me.btnSesyuCalClear.TabIndex = 0
        Me.btnSesyuCalClear.Text = "選択を解除する"
        Me.btnSesyuCalClear.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(87, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 19)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "シーナ君"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "らくらく計算"
        '
        'txtKekka
        '
        Me.txtKekka.BackColor = System.Drawing.Color.White
        Me.txtKekka.Location = New System.Drawing.Point(177, 534)
        Me.txtKekka.Name = "txtKekka"
        Me.txtKekka.ReadOnly = True
        Me.txtKekka.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtKekka.Size = New System.Drawing.Size(449, 24)
        Me.txtKekka.TabIndex = 6
        Me.txtKekka.Text = ""
        '
        'txtSesyuCal
        '
        Me.txtSesyuCal.BackColor = System.Drawing.Color.White
        Me.txtSesyuCal.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSesyuCal.Location = New System.Drawing.Point(507, 16)
        Me.txtSesyuCal.Name = "txtSesyuCal"
        Me.txtSesyuCal.ReadOnly = True
        Me.txtSesyuCal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSesyuCal.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtSesyuCal.Size = New System.Drawing.Size(58, 24)
        Me.txtSesyuCal.TabIndex = 1
        Me.txtSesyuCal.Text = ""
        '
        'txtSyouhiCal
        '
        Me.txtSyouhiCal.BackColor = System.Drawing.Color.White
        Me.txtSyouhiCal.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSyouhiCal.Location = New System.Drawing.Point(506, 18)
        Me.txtSyouhiCal.Name = "txtSyouhiCal"
        Me.txtSyouhiCal.ReadOnly = True
        Me.txtSyouhiCal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSyouhiCal.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtSyouhiCal.Size = New System.Drawing.Size(58, 24)
        Me.txtSyouhiCal.TabIndex = 3
        Me.txtSyouhiCal.Text = ""
        '
        'btnTojiru
        '
        Me.btnTojiru.Location = New System.Drawing.Point(537, 674)
        Me.btnTojiru.Name = "btnTojiru"
        Me.btnTojiru.Size = New System.Drawing.Size(93, 23)
        Me.btnTojiru.TabIndex = 11
        Me.btnTojiru.Text = "閉じる"
        Me.btnTojiru.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(3, 44)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(598, 154)
        Me.TabControl2.TabIndex = 6
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.Controls.Add(Me.txtKaji22)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.txtKaji21)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.Label60)
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.Controls.Add(Me.txtKaji20)
        Me.TabPage3.Controls.Add(Me.Label62)
        Me.TabPage3.Controls.Add(Me.txtKaji19)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.txtKaji18)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.Label48)
        Me.TabPage3.Controls.Add(Me.txtKaji17)
        Me.TabPage3.Controls.Add(Me.Label49)
        Me.TabPage3.Controls.Add(Me.Label50)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.txtKaji16)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.txtKaji15)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.txtKaji23)
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.txtKaji25)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.txtKaji24)
        Me.TabPage3.Controls.Add(Me.Label47)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.txtKaji14)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.Label39)
        Me.TabPage3.Controls.Add(Me.txtKaji13)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.txtKaji12)
        Me.TabPage3.Controls.Add(Me.Label41)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.txtKaji11)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.txtKaji10)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.txtKaji09)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.txtKaji08)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.txtKaji07)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.txtKaji06)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.txtKaji05)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.txtKaji04)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.txtKaji03)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.txtKaji02)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.txtKaji01)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(590, 128)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "家事・仕事"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(185, 191)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(20, 13)
        Me.Label56.TabIndex = 65
        Me.Label56.Text = "分"
        '
        'txtKaji22
        '
        Me.txtKaji22.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji22.Location = New System.Drawing.Point(142, 189)
        Me.txtKaji22.MaxLength = 3
        Me.txtKaji22.Name = "txtKaji22"
        Me.txtKaji22.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji22.TabIndex = 64
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(7, 191)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(129, 13)
        Me.Label57.TabIndex = 63
        Me.Label57.Text = "家具・家財道具の移動"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(496, 163)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(20, 13)
        Me.Label58.TabIndex = 62
        Me.Label58.Text = "分"
        '
        'txtKaji21
        '
        Me.txtKaji21.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji21.Location = New System.Drawing.Point(453, 159)
        Me.txtKaji21.MaxLength = 3
        Me.txtKaji21.Name = "txtKaji21"
        Me.txtKaji21.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji21.TabIndex = 61
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(367, 163)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(80, 13)
        Me.Label59.TabIndex = 60
        Me.Label59.Text = "車椅子を押す"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(332, 163)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(20, 13)
        Me.Label60.TabIndex = 59
        Me.Label60.Text = "分"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(112, 163)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(20, 13)
        Me.Label61.TabIndex = 56
        Me.Label61.Text = "分"
        '
        'txtKaji20
        '
        Me.txtKaji20.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji20.Location = New System.Drawing.Point(289, 159)
        Me.txtKaji20.MaxLength = 3
        Me.txtKaji20.Name = "txtKaji20"
        Me.txtKaji20.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji20.TabIndex = 58
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(138, 163)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(150, 13)
        Me.Label62.TabIndex = 57
        Me.Label62.Text = "立ち仕事（店頭・工場など）"
        '
        'txtKaji19
        '
        Me.txtKaji19.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji19.Location = New System.Drawing.Point(69, 159)
        Me.txtKaji19.MaxLength = 3
        Me.txtKaji19.Name = "txtKaji19"
        Me.txtKaji19.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji19.TabIndex = 55
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(7, 163)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(59, 13)
        Me.Label63.TabIndex = 54
        Me.Label63.Text = "机上事務"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(469, 132)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(20, 13)
        Me.Label54.TabIndex = 53
        Me.Label54.Text = "分"
        '
        'txtKaji18
        '
        Me.txtKaji18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji18.Location = New System.Drawing.Point(426, 129)
        Me.txtKaji18.MaxLength = 3
        Me.txtKaji18.Name = "txtKaji18"
        Me.txtKaji18.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji18.TabIndex = 52
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(367, 132)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(59, 13)
        Me.Label55.TabIndex = 51
        Me.Label55.Text = "家庭菜園"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(332, 132)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(20, 13)
        Me.Label48.TabIndex = 50
        Me.Label48.Text = "分"
        '
        'txtKaji17
        '
        Me.txtKaji17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji17.Location = New System.Drawing.Point(289, 129)
        Me.txtKaji17.MaxLength = 3
        Me.txtKaji17.Name = "txtKaji17"
        Me.txtKaji17.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji17.TabIndex = 49
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(239, 132)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(44, 13)
        Me.Label49.TabIndex = 48
        Me.Label49.Text = "買い物"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(208, 132)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(20, 13)
        Me.Label50.TabIndex = 47
        Me.Label50.Text = "分"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(89, 132)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(20, 13)
        Me.Label51.TabIndex = 44
        Me.Label51.Text = "分"
        '
        'txtKaji16
        '
        Me.txtKaji16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji16.Location = New System.Drawing.Point(164, 129)
        Me.txtKaji16.MaxLength = 3
        Me.txtKaji16.Name = "txtKaji16"
        Me.txtKaji16.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji16.TabIndex = 46
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(126, 132)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(33, 13)
        Me.Label52.TabIndex = 45
        Me.Label52.Text = "裁縫"
        '
        'txtKaji15
        '
        Me.txtKaji15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji15.Location = New System.Drawing.Point(45, 129)
        Me.txtKaji15.MaxLength = 3
        Me.txtKaji15.Name = "txtKaji15"
        Me.txtKaji15.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji15.TabIndex = 43
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(7, 132)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(33, 13)
        Me.Label53.TabIndex = 42
        Me.Label53.Text = "教養"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(413, 191)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(20, 13)
        Me.Label42.TabIndex = 68
        Me.Label42.Text = "分"
        '
        'txtKaji23
        '
        Me.txtKaji23.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji23.Location = New System.Drawing.Point(370, 189)
        Me.txtKaji23.MaxLength = 3
        Me.txtKaji23.Name = "txtKaji23"
        Me.txtKaji23.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji23.TabIndex = 67
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(216, 191)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(151, 13)
        Me.Label43.TabIndex = 66
        Me.Label43.Text = "箱詰め作業・軽い荷物運び"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(318, 221)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(20, 13)
        Me.Label44.TabIndex = 74
        Me.Label44.Text = "分"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(134, 221)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(20, 13)
        Me.Label45.TabIndex = 71
        Me.Label45.Text = "分"
        '
        'txtKaji25
        '
        Me.txtKaji25.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji25.Location = New System.Drawing.Point(275, 218)
        Me.txtKaji25.MaxLength = 3
        Me.txtKaji25.Name = "txtKaji25"
        Me.txtKaji25.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji25.TabIndex = 73
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(174, 221)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(97, 13)
        Me.Label46.TabIndex = 72
        Me.Label46.Text = "運搬（重い荷物）"
        '
        'txtKaji24
        '
        Me.txtKaji24.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji24.Location = New System.Drawing.Point(91, 218)
        Me.txtKaji24.MaxLength = 3
        Me.txtKaji24.Name = "txtKaji24"
        Me.txtKaji24.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji24.TabIndex = 70
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(7, 221)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(78, 13)
        Me.Label47.TabIndex = 69
        Me.Label47.Text = "スコップ雪かき"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(469, 103)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 13)
        Me.Label22.TabIndex = 41
        Me.Label22.Text = "分"
        '
        'txtKaji14
        '
        Me.txtKaji14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji14.Location = New System.Drawing.Point(426, 100)
        Me.txtKaji14.MaxLength = 3
        Me.txtKaji14.Name = "txtKaji14"
        Me.txtKaji14.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji14.TabIndex = 40
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(345, 103)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(66, 13)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "趣味・娯楽"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(316, 103)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(20, 13)
        Me.Label38.TabIndex = 38
        Me.Label38.Text = "分"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(162, 103)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(20, 13)
        Me.Label39.TabIndex = 35
        Me.Label39.Text = "分"
        '
        'txtKaji13
        '
        Me.txtKaji13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji13.Location = New System.Drawing.Point(273, 100)
        Me.txtKaji13.MaxLength = 3
        Me.txtKaji13.Name = "txtKaji13"
        Me.txtKaji13.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji13.TabIndex = 37
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(188, 103)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(86, 13)
        Me.Label40.TabIndex = 36
        Me.Label40.Text = "掃除（掃除機）"
        '
        'txtKaji12
        '
        Me.txtKaji12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji12.Location = New System.Drawing.Point(119, 100)
        Me.txtKaji12.MaxLength = 3
        Me.txtKaji12.Name = "txtKaji12"
        Me.txtKaji12.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji12.TabIndex = 34
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(7, 103)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(96, 13)
        Me.Label41.TabIndex = 33
        Me.Label41.Text = "掃除（はく／ふく）"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(469, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 13)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "分"
        '
        'txtKaji11
        '
        Me.txtKaji11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji11.Location = New System.Drawing.Point(426, 72)
        Me.txtKaji11.MaxLength = 3
        Me.txtKaji11.Name = "txtKaji11"
        Me.txtKaji11.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji11.TabIndex = 31
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(345, 74)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(79, 13)
        Me.Label18.TabIndex = 30
        Me.Label18.Text = "布団上げ下し"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(311, 74)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 13)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "分"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(162, 74)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 13)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "分"
        '
        'txtKaji10
        '
        Me.txtKaji10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji10.Location = New System.Drawing.Point(269, 72)
        Me.txtKaji10.MaxLength = 3
        Me.txtKaji10.Name = "txtKaji10"
        Me.txtKaji10.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji10.TabIndex = 28
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(188, 74)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(85, 13)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "洗濯（アイロン）"
        '
        'txtKaji09
        '
        Me.txtKaji09.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji09.Location = New System.Drawing.Point(119, 72)
        Me.txtKaji09.MaxLength = 3
        Me.txtKaji09.Name = "txtKaji09"
        Me.txtKaji09.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji09.TabIndex = 25
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(7, 74)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 13)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "洗濯（干す／取込）"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(513, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "分"
        '
        'txtKaji08
        '
        Me.txtKaji08.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji08.Location = New System.Drawing.Point(470, 42)
        Me.txtKaji08.MaxLength = 3
        Me.txtKaji08.Name = "txtKaji08"
        Me.txtKaji08.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji08.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(388, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "洗濯（洗濯機）"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(367, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "分"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(205, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "分"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(89, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 13)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "分"
        '
        'txtKaji07
        '
        Me.txtKaji07.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji07.Location = New System.Drawing.Point(325, 42)
        Me.txtKaji07.MaxLength = 3
        Me.txtKaji07.Name = "txtKaji07"
        Me.txtKaji07.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji07.TabIndex = 19
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(244, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 13)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "洗濯（手洗い）"
        '
        'txtKaji06
        '
        Me.txtKaji06.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji06.Location = New System.Drawing.Point(164, 42)
        Me.txtKaji06.MaxLength = 3
        Me.txtKaji06.Name = "txtKaji06"
        Me.txtKaji06.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji06.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(126, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 13)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "炊事"
        '
        'txtKaji05
        '
        Me.txtKaji05.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji05.Location = New System.Drawing.Point(45, 42)
        Me.txtKaji05.MaxLength = 3
        Me.txtKaji05.Name = "txtKaji05"
        Me.txtKaji05.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji05.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(7, 46)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 13)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "入浴"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(504, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "分"
        '
        'txtKaji04
        '
        Me.txtKaji04.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji04.Location = New System.Drawing.Point(461, 10)
        Me.txtKaji04.MaxLength = 3
        Me.txtKaji04.Name = "txtKaji04"
        Me.txtKaji04.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji04.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(388, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "休息・談話"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(345, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "分"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(205, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "分"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(89, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "分"
        '
        'txtKaji03
        '
        Me.txtKaji03.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji03.Location = New System.Drawing.Point(302, 10)
        Me.txtKaji03.MaxLength = 3
        Me.txtKaji03.Name = "txtKaji03"
        Me.txtKaji03.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji03.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(244, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "身の回り"
        '
        'txtKaji02
        '
        Me.txtKaji02.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji02.Location = New System.Drawing.Point(164, 10)
        Me.txtKaji02.MaxLength = 3
        Me.txtKaji02.Name = "txtKaji02"
        Me.txtKaji02.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji02.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(126, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "食事"
        '
        'txtKaji01
        '
        Me.txtKaji01.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKaji01.Location = New System.Drawing.Point(45, 10)
        Me.txtKaji01.MaxLength = 3
        Me.txtKaji01.Name = "txtKaji01"
        Me.txtKaji01.Size = New System.Drawing.Size(40, 20)
        Me.txtKaji01.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "睡眠"
        '
        'TabPage7
        '
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.Controls.Add(Me.Label98)
        Me.TabPage7.Controls.Add(Me.txtIdou17)
        Me.TabPage7.Controls.Add(Me.Label99)
        Me.TabPage7.Controls.Add(Me.Label96)
        Me.TabPage7.Controls.Add(Me.txtIdou16)
        Me.TabPage7.Controls.Add(Me.Label97)
        Me.TabPage7.Controls.Add(Me.Label94)
        Me.TabPage7.Controls.Add(Me.txtIdou15)
        Me.TabPage7.Controls.Add(Me.Label95)
        Me.TabPage7.Controls.Add(Me.Label92)
        Me.TabPage7.Controls.Add(Me.txtIdou14)
        Me.TabPage7.Controls.Add(Me.Label93)
        Me.TabPage7.Controls.Add(Me.Label90)
        Me.TabPage7.Controls.Add(Me.txtIdou13)
        Me.TabPage7.Controls.Add(Me.Label91)
        Me.TabPage7.Controls.Add(Me.Label88)
        Me.TabPage7.Controls.Add(Me.txtIdou12)
        Me.TabPage7.Controls.Add(Me.Label89)
        Me.TabPage7.Controls.Add(Me.Label86)
        Me.TabPage7.Controls.Add(Me.txtIdou11)
        Me.TabPage7.Controls.Add(Me.Label87)
        Me.TabPage7.Controls.Add(Me.Label84)
        Me.TabPage7.Controls.Add(Me.txtIdou10)
        Me.TabPage7.Controls.Add(Me.Label85)
        Me.TabPage7.Controls.Add(Me.Label82)
        Me.TabPage7.Controls.Add(Me.txtIdou18)
        Me.TabPage7.Controls.Add(Me.Label83)
        Me.TabPage7.Controls.Add(Me.Label80)
        Me.TabPage7.Controls.Add(Me.txtIdou09)
        Me.TabPage7.Controls.Add(Me.Label81)
        Me.TabPage7.Controls.Add(Me.Label78)
        Me.TabPage7.Controls.Add(Me.txtIdou08)
        Me.TabPage7.Controls.Add(Me.Label79)
        Me.TabPage7.Controls.Add(Me.Label76)
        Me.TabPage7.Controls.Add(Me.txtIdou07)
        Me.TabPage7.Controls.Add(Me.Label77)
        Me.TabPage7.Controls.Add(Me.Label70)
        Me.TabPage7.Controls.Add(Me.txtIdou06)
        Me.TabPage7.Controls.Add(Me.Label71)
        Me.TabPage7.Controls.Add(Me.Label72)
        Me.TabPage7.Controls.Add(Me.txtIdou05)
        Me.TabPage7.Controls.Add(Me.Label73)
        Me.TabPage7.Controls.Add(Me.Label74)
        Me.TabPage7.Controls.Add(Me.txtIdou04)
        Me.TabPage7.Controls.Add(Me.Label75)
        Me.TabPage7.Controls.Add(Me.Label68)
        Me.TabPage7.Controls.Add(Me.txtIdou03)
        Me.TabPage7.Controls.Add(Me.Label69)
        Me.TabPage7.Controls.Add(Me.Label66)
        Me.TabPage7.Controls.Add(Me.txtIdou02)
        Me.TabPage7.Controls.Add(Me.Label67)
        Me.TabPage7.Controls.Add(Me.Label64)
        Me.TabPage7.Controls.Add(Me.txtIdou01)
        Me.TabPage7.Controls.Add(Me.Label65)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(590, 128)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "移動"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(304, 171)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(20, 13)
        Me.Label98.TabIndex = 50
        Me.Label98.Text = "分"
        '
        'txtIdou17
        '
        Me.txtIdou17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou17.Location = New System.Drawing.Point(261, 168)
        Me.txtIdou17.MaxLength = 3
        Me.txtIdou17.Name = "txtIdou17"
        Me.txtIdou17.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou17.TabIndex = 49
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(170, 165)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(81, 26)
        Me.Label99.TabIndex = 48
        Me.Label99.Text = "自転車（登り）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "時速15km"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(141, 171)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(20, 13)
        Me.Label96.TabIndex = 47
        Me.Label96.Text = "分"
        '
        'txtIdou16
        '
        Me.txtIdou16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou16.Location = New System.Drawing.Point(98, 168)
        Me.txtIdou16.MaxLength = 3
        Me.txtIdou16.Name = "txtIdou16"
        Me.txtIdou16.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou16.TabIndex = 46
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(7, 165)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(81, 26)
        Me.Label97.TabIndex = 45
        Me.Label97.Text = "自転車（登り）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "時速10km"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(476, 134)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(20, 13)
        Me.Label94.TabIndex = 44
        Me.Label94.Text = "分"
        '
        'txtIdou15
        '
        Me.txtIdou15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou15.Location = New System.Drawing.Point(433, 131)
        Me.txtIdou15.MaxLength = 3
        Me.txtIdou15.Name = "txtIdou15"
        Me.txtIdou15.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou15.TabIndex = 43
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(342, 128)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(86, 26)
        Me.Label95.TabIndex = 42
        Me.Label95.Text = "自転車（平地）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "時速15km"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(304, 134)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(20, 13)
        Me.Label92.TabIndex = 41
        Me.Label92.Text = "分"
        '
        'txtIdou14
        '
        Me.txtIdou14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou14.Location = New System.Drawing.Point(261, 131)
        Me.txtIdou14.MaxLength = 3
        Me.txtIdou14.Name = "txtIdou14"
        Me.txtIdou14.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou14.TabIndex = 40
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(170, 128)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(86, 26)
        Me.Label93.TabIndex = 39
        Me.Label93.Text = "自転車（平地）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "時速10km"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(135, 135)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(20, 13)
        Me.Label90.TabIndex = 38
        Me.Label90.Text = "分"
        '
        'txtIdou13
        '
        Me.txtIdou13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou13.Location = New System.Drawing.Point(92, 132)
        Me.txtIdou13.MaxLength = 3
        Me.txtIdou13.Name = "txtIdou13"
        Me.txtIdou13.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou13.TabIndex = 37
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(7, 135)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(86, 13)
        Me.Label91.TabIndex = 36
        Me.Label91.Text = "自転車（普通）"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(498, 98)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(20, 13)
        Me.Label88.TabIndex = 35
        Me.Label88.Text = "分"
        '
        'txtIdou12
        '
        Me.txtIdou12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou12.Location = New System.Drawing.Point(455, 95)
        Me.txtIdou12.MaxLength = 3
        Me.txtIdou12.Name = "txtIdou12"
        Me.txtIdou12.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou12.TabIndex = 34
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(352, 98)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(104, 13)
        Me.Label89.TabIndex = 33
        Me.Label89.Text = "歩行（分速100m）"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(325, 98)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(20, 13)
        Me.Label86.TabIndex = 32
        Me.Label86.Text = "分"
        '
        'txtIdou11
        '
        Me.txtIdou11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou11.Location = New System.Drawing.Point(282, 95)
        Me.txtIdou11.MaxLength = 3
        Me.txtIdou11.Name = "txtIdou11"
        Me.txtIdou11.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou11.TabIndex = 31
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(178, 98)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(97, 13)
        Me.Label87.TabIndex = 30
        Me.Label87.Text = "歩行（分速90m）"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(153, 98)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(20, 13)
        Me.Label84.TabIndex = 29
        Me.Label84.Text = "分"
        '
        'txtIdou10
        '
        Me.txtIdou10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou10.Location = New System.Drawing.Point(110, 95)
        Me.txtIdou10.MaxLength = 3
        Me.txtIdou10.Name = "txtIdou10"
        Me.txtIdou10.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou10.TabIndex = 28
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(7, 98)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(97, 13)
        Me.Label85.TabIndex = 27
        Me.Label85.Text = "歩行（分速80m）"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(462, 171)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(20, 13)
        Me.Label82.TabIndex = 53
        Me.Label82.Text = "分"
        '
        'txtIdou18
        '
        Me.txtIdou18.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou18.Location = New System.Drawing.Point(419, 168)
        Me.txtIdou18.MaxLength = 3
        Me.txtIdou18.Name = "txtIdou18"
        Me.txtIdou18.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou18.TabIndex = 52
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(342, 171)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(81, 13)
        Me.Label83.TabIndex = 51
        Me.Label83.Text = "自転車（降り）"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(446, 68)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(20, 13)
        Me.Label80.TabIndex = 26
        Me.Label80.Text = "分"
        '
        'txtIdou09
        '
        Me.txtIdou09.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou09.Location = New System.Drawing.Point(402, 65)
        Me.txtIdou09.MaxLength = 3
        Me.txtIdou09.Name = "txtIdou09"
        Me.txtIdou09.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou09.TabIndex = 25
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(300, 68)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(97, 13)
        Me.Label81.TabIndex = 24
        Me.Label81.Text = "歩行（分速70m）"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(268, 68)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(20, 13)
        Me.Label78.TabIndex = 23
        Me.Label78.Text = "分"
        '
        'txtIdou08
        '
        Me.txtIdou08.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou08.Location = New System.Drawing.Point(225, 65)
        Me.txtIdou08.MaxLength = 3
        Me.txtIdou08.Name = "txtIdou08"
        Me.txtIdou08.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou08.TabIndex = 22
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(122, 68)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(97, 13)
        Me.Label79.TabIndex = 21
        Me.Label79.Text = "歩行（分速60m）"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(89, 68)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(20, 13)
        Me.Label76.TabIndex = 20
        Me.Label76.Text = "分"
        '
        'txtIdou07
        '
        Me.txtIdou07.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou07.Location = New System.Drawing.Point(45, 65)
        Me.txtIdou07.MaxLength = 3
        Me.txtIdou07.Name = "txtIdou07"
        Me.txtIdou07.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou07.TabIndex = 19
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(7, 68)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(33, 13)
        Me.Label77.TabIndex = 18
        Me.Label77.Text = "散歩"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(474, 42)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(20, 13)
        Me.Label70.TabIndex = 17
        Me.Label70.Text = "分"
        '
        'txtIdou06
        '
        Me.txtIdou06.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou06.Location = New System.Drawing.Point(430, 39)
        Me.txtIdou06.MaxLength = 3
        Me.txtIdou06.Name = "txtIdou06"
        Me.txtIdou06.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou06.TabIndex = 16
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(352, 42)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(73, 13)
        Me.Label71.TabIndex = 15
        Me.Label71.Text = "歩行（普通）"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(321, 42)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(20, 13)
        Me.Label72.TabIndex = 14
        Me.Label72.Text = "分"
        '
        'txtIdou05
        '
        Me.txtIdou05.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou05.Location = New System.Drawing.Point(278, 39)
        Me.txtIdou05.MaxLength = 3
        Me.txtIdou05.Name = "txtIdou05"
        Me.txtIdou05.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou05.TabIndex = 13
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(192, 42)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(72, 13)
        Me.Label73.TabIndex = 12
        Me.Label73.Text = "自転車運転"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(157, 42)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(20, 13)
        Me.Label74.TabIndex = 11
        Me.Label74.Text = "分"
        '
        'txtIdou04
        '
        Me.txtIdou04.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou04.Location = New System.Drawing.Point(114, 39)
        Me.txtIdou04.MaxLength = 3
        Me.txtIdou04.Name = "txtIdou04"
        Me.txtIdou04.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou04.TabIndex = 10
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(7, 42)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(101, 13)
        Me.Label75.TabIndex = 9
        Me.Label75.Text = "乗物（電車・バス）"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(439, 16)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(20, 13)
        Me.Label68.TabIndex = 8
        Me.Label68.Text = "分"
        '
        'txtIdou03
        '
        Me.txtIdou03.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou03.Location = New System.Drawing.Point(395, 13)
        Me.txtIdou03.MaxLength = 3
        Me.txtIdou03.Name = "txtIdou03"
        Me.txtIdou03.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou03.TabIndex = 7
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(331, 16)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(59, 13)
        Me.Label69.TabIndex = 6
        Me.Label69.Text = "階段昇降"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(300, 16)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(20, 13)
        Me.Label66.TabIndex = 5
        Me.Label66.Text = "分"
        '
        'txtIdou02
        '
        Me.txtIdou02.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou02.Location = New System.Drawing.Point(257, 13)
        Me.txtIdou02.MaxLength = 3
        Me.txtIdou02.Name = "txtIdou02"
        Me.txtIdou02.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou02.TabIndex = 4
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(171, 16)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(76, 13)
        Me.Label67.TabIndex = 3
        Me.Label67.Text = "階段（おりる）"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(135, 16)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(20, 13)
        Me.Label64.TabIndex = 2
        Me.Label64.Text = "分"
        '
        'txtIdou01
        '
        Me.txtIdou01.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIdou01.Location = New System.Drawing.Point(92, 13)
        Me.txtIdou01.MaxLength = 3
        Me.txtIdou01.Name = "txtIdou01"
        Me.txtIdou01.Size = New System.Drawing.Size(40, 20)
        Me.txtIdou01.TabIndex = 1
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(7, 16)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(79, 13)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "階段（のぼる）"
        '
        'TabPage8
        '
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.Controls.Add(Me.Label132)
        Me.TabPage8.Controls.Add(Me.txtSports16)
        Me.TabPage8.Controls.Add(Me.Label133)
        Me.TabPage8.Controls.Add(Me.Label130)
        Me.TabPage8.Controls.Add(Me.txtSports15)
        Me.TabPage8.Controls.Add(Me.Label131)
        Me.TabPage8.Controls.Add(Me.Label128)
        Me.TabPage8.Controls.Add(Me.txtSports14)
        Me.TabPage8.Controls.Add(Me.Label129)
        Me.TabPage8.Controls.Add(Me.Label126)
        Me.TabPage8.Controls.Add(Me.txtSports13)
        Me.TabPage8.Controls.Add(Me.Label127)
        Me.TabPage8.Controls.Add(Me.Label124)
        Me.TabPage8.Controls.Add(Me.txtSports12)
        Me.TabPage8.Controls.Add(Me.Label125)
        Me.TabPage8.Controls.Add(Me.Label122)
        Me.TabPage8.Controls.Add(Me.txtSports17)
        Me.TabPage8.Controls.Add(Me.Label123)
        Me.TabPage8.Controls.Add(Me.Label120)
        Me.TabPage8.Controls.Add(Me.txtSports11)
        Me.TabPage8.Controls.Add(Me.Label121)
        Me.TabPage8.Controls.Add(Me.Label118)
        Me.TabPage8.Controls.Add(Me.txtSports10)
        Me.TabPage8.Controls.Add(Me.Label119)
        Me.TabPage8.Controls.Add(Me.Label116)
        Me.TabPage8.Controls.Add(Me.txtSports09)
        Me.TabPage8.Controls.Add(Me.Label117)
        Me.TabPage8.Controls.Add(Me.Label114)
        Me.TabPage8.Controls.Add(Me.txtSports08)
        Me.TabPage8.Controls.Add(Me.Label115)
        Me.TabPage8.Controls.Add(Me.Label112)
        Me.TabPage8.Controls.Add(Me.txtSports07)
        Me.TabPage8.Controls.Add(Me.Label113)
        Me.TabPage8.Controls.Add(Me.Label110)
        Me.TabPage8.Controls.Add(Me.txtSports06)
        Me.TabPage8.Controls.Add(Me.Label111)
        Me.TabPage8.Controls.Add(Me.Label108)
        Me.TabPage8.Controls.Add(Me.txtSports05)
        Me.TabPage8.Controls.Add(Me.Label109)
        Me.TabPage8.Controls.Add(Me.Label106)
        Me.TabPage8.Controls.Add(Me.txtSports04)
        Me.TabPage8.Controls.Add(Me.Label107)
        Me.TabPage8.Controls.Add(Me.Label104)
        Me.TabPage8.Controls.Add(Me.txtSports03)
        Me.TabPage8.Controls.Add(Me.Label105)
        Me.TabPage8.Controls.Add(Me.Label102)
        Me.TabPage8.Controls.Add(Me.txtSports02)
        Me.TabPage8.Controls.Add(Me.Label103)
        Me.TabPage8.Controls.Add(Me.Label100)
        Me.TabPage8.Controls.Add(Me.txtSports01)
        Me.TabPage8.Controls.Add(Me.Label101)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(590, 128)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "スポーツ"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(287, 143)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(20, 13)
        Me.Label132.TabIndex = 47
        Me.Label132.Text = "分"
        '
        'txtSports16
        '
        Me.txtSports16.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports16.Location = New System.Drawing.Point(244, 140)
        Me.txtSports16.MaxLength = 3
        Me.txtSports16.Name = "txtSports16"
        Me.txtSports16.Size = New System.Drawing.Size(40, 20)
        Me.txtSports16.TabIndex = 46
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(167, 143)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(71, 13)
        Me.Label133.TabIndex = 45
        Me.Label133.Text = "体操（強め）"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(128, 143)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(20, 13)
        Me.Label130.TabIndex = 44
        Me.Label130.Text = "分"
        '
        'txtSports15
        '
        Me.txtSports15.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports15.Location = New System.Drawing.Point(85, 140)
        Me.txtSports15.MaxLength = 3
        Me.txtSports15.Name = "txtSports15"
        Me.txtSports15.Size = New System.Drawing.Size(40, 20)
        Me.txtSports15.TabIndex = 43
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(8, 143)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(71, 13)
        Me.Label131.TabIndex = 42
        Me.Label131.Text = "体操（軽め）"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(462, 111)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(20, 13)
        Me.Label128.TabIndex = 41
        Me.Label128.Text = "分"
        '
        'txtSports14
        '
        Me.txtSports14.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports14.Location = New System.Drawing.Point(419, 107)
        Me.txtSports14.MaxLength = 3
        Me.txtSports14.Name = "txtSports14"
        Me.txtSports14.Size = New System.Drawing.Size(40, 20)
        Me.txtSports14.TabIndex = 40
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(350, 111)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(63, 13)
        Me.Label129.TabIndex = 39
        Me.Label129.Text = "リズム体操"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(311, 111)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(20, 13)
        Me.Label126.TabIndex = 38
        Me.Label126.Text = "分"
        '
        'txtSports13
        '
        Me.txtSports13.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports13.Location = New System.Drawing.Point(268, 107)
        Me.txtSports13.MaxLength = 3
        Me.txtSports13.Name = "txtSports13"
        Me.txtSports13.Size = New System.Drawing.Size(40, 20)
        Me.txtSports13.TabIndex = 37
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(178, 111)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(83, 13)
        Me.Label127.TabIndex = 36
        Me.Label127.Text = "水泳（平泳ぎ）"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(140, 111)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(20, 13)
        Me.Label124.TabIndex = 35
        Me.Label124.Text = "分"
        '
        'txtSports12
        '
        Me.txtSports12.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports12.Location = New System.Drawing.Point(97, 107)
        Me.txtSports12.MaxLength = 3
        Me.txtSports12.Name = "txtSports12"
        Me.txtSports12.Size = New System.Drawing.Size(40, 20)
        Me.txtSports12.TabIndex = 34
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(7, 111)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(87, 13)
        Me.Label125.TabIndex = 33
        Me.Label125.Text = "水泳（クロール）"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(453, 143)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(20, 13)
        Me.Label122.TabIndex = 50
        Me.Label122.Text = "分"
        '
        'txtSports17
        '
        Me.txtSports17.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports17.Location = New System.Drawing.Point(409, 140)
        Me.txtSports17.MaxLength = 3
        Me.txtSports17.Name = "txtSports17"
        Me.txtSports17.Size = New System.Drawing.Size(40, 20)
        Me.txtSports17.TabIndex = 49
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(331, 143)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(73, 13)
        Me.Label123.TabIndex = 48
        Me.Label123.Text = "スケート練習"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(513, 78)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(20, 13)
        Me.Label120.TabIndex = 32
        Me.Label120.Text = "分"
        '
        'txtSports11
        '
        Me.txtSports11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports11.Location = New System.Drawing.Point(470, 75)
        Me.txtSports11.MaxLength = 3
        Me.txtSports11.Name = "txtSports11"
        Me.txtSports11.Size = New System.Drawing.Size(40, 20)
        Me.txtSports11.TabIndex = 31
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(399, 78)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(69, 13)
        Me.Label121.TabIndex = 30
        Me.Label121.Text = "バット素振り"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(364, 78)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(20, 13)
        Me.Label118.TabIndex = 9
        Me.Label118.Text = "分"
        '
        'txtSports10
        '
        Me.txtSports10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports10.Location = New System.Drawing.Point(321, 75)
        Me.txtSports10.MaxLength = 3
        Me.txtSports10.Name = "txtSports10"
        Me.txtSports10.Size = New System.Drawing.Size(40, 20)
        Me.txtSports10.TabIndex = 28
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(282, 78)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(33, 13)
        Me.Label119.TabIndex = 27
        Me.Label119.Text = "卓球"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(254, 78)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(20, 13)
        Me.Label116.TabIndex = 26
        Me.Label116.Text = "分"
        '
        'txtSports09
        '
        Me.txtSports09.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports09.Location = New System.Drawing.Point(211, 75)
        Me.txtSports09.MaxLength = 3
        Me.txtSports09.Name = "txtSports09"
        Me.txtSports09.Size = New System.Drawing.Size(40, 20)
        Me.txtSports09.TabIndex = 25
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(150, 78)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(54, 13)
        Me.Label117.TabIndex = 24
        Me.Label117.Text = "スカッシュ"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(120, 78)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(20, 13)
        Me.Label114.TabIndex = 23
        Me.Label114.Text = "分"
        '
        'txtSports08
        '
        Me.txtSports08.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports08.Location = New System.Drawing.Point(77, 75)
        Me.txtSports08.MaxLength = 3
        Me.txtSports08.Name = "txtSports08"
        Me.txtSports08.Size = New System.Drawing.Size(40, 20)
        Me.txtSports08.TabIndex = 22
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(7, 78)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(64, 13)
        Me.Label115.TabIndex = 21
        Me.Label115.Text = "バトミントン"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(481, 46)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(20, 13)
        Me.Label112.TabIndex = 20
        Me.Label112.Text = "分"
        '
        'txtSports07
        '
        Me.txtSports07.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports07.Location = New System.Drawing.Point(437, 43)
        Me.txtSports07.MaxLength = 3
        Me.txtSports07.Name = "txtSports07"
        Me.txtSports07.Size = New System.Drawing.Size(40, 20)
        Me.txtSports07.TabIndex = 19
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(401, 46)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(37, 13)
        Me.Label113.TabIndex = 18
        Me.Label113.Text = "テニス"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(362, 46)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(20, 13)
        Me.Label110.TabIndex = 17
        Me.Label110.Text = "分"
        '
        'txtSports06
        '
        Me.txtSports06.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports06.Location = New System.Drawing.Point(318, 43)
        Me.txtSports06.MaxLength = 3
        Me.txtSports06.Name = "txtSports06"
        Me.txtSports06.Size = New System.Drawing.Size(40, 20)
        Me.txtSports06.TabIndex = 16
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(282, 46)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(37, 13)
        Me.Label111.TabIndex = 15
        Me.Label111.Text = "ゴルフ"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(241, 46)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(20, 13)
        Me.Label108.TabIndex = 14
        Me.Label108.Text = "分"
        '
        'txtSports05
        '
        Me.txtSports05.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports05.Location = New System.Drawing.Point(198, 43)
        Me.txtSports05.MaxLength = 3
        Me.txtSports05.Name = "txtSports05"
        Me.txtSports05.Size = New System.Drawing.Size(40, 20)
        Me.txtSports05.TabIndex = 13
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(150, 46)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(46, 13)
        Me.Label109.TabIndex = 12
        Me.Label109.Text = "サッカー"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(111, 46)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(20, 13)
        Me.Label106.TabIndex = 11
        Me.Label106.Text = "分"
        '
        'txtSports04
        '
        Me.txtSports04.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports04.Location = New System.Drawing.Point(68, 43)
        Me.txtSports04.MaxLength = 3
        Me.txtSports04.Name = "txtSports04"
        Me.txtSports04.Size = New System.Drawing.Size(40, 20)
        Me.txtSports04.TabIndex = 10
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(7, 46)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(55, 13)
        Me.Label107.TabIndex = 9
        Me.Label107.Text = "バスケット"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(447, 15)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(20, 13)
        Me.Label104.TabIndex = 8
        Me.Label104.Text = "分"
        '
        'txtSports03
        '
        Me.txtSports03.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports03.Location = New System.Drawing.Point(404, 12)
        Me.txtSports03.MaxLength = 3
        Me.txtSports03.Name = "txtSports03"
        Me.txtSports03.Size = New System.Drawing.Size(40, 20)
        Me.txtSports03.TabIndex = 7
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(365, 15)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(33, 13)
        Me.Label105.TabIndex = 6
        Me.Label105.Text = "剣道"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(328, 15)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(20, 13)
        Me.Label102.TabIndex = 5
        Me.Label102.Text = "分"
        '
        'txtSports02
        '
        Me.txtSports02.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports02.Location = New System.Drawing.Point(285, 12)
        Me.txtSports02.MaxLength = 3
        Me.txtSports02.Name = "txtSports02"
        Me.txtSports02.Size = New System.Drawing.Size(40, 20)
        Me.txtSports02.TabIndex = 4
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(185, 15)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(94, 13)
        Me.Label103.TabIndex = 3
        Me.Label103.Text = "ジョギング（強め）"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(150, 15)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(20, 13)
        Me.Label100.TabIndex = 2
        Me.Label100.Text = "分"
        '
        'txtSports01
        '
        Me.txtSports01.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSports01.Location = New System.Drawing.Point(107, 12)
        Me.txtSports01.MaxLength = 3
        Me.txtSports01.Name = "txtSports01"
        Me.txtSports01.Size = New System.Drawing.Size(40, 20)
        Me.txtSports01.TabIndex = 1
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(7, 15)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(94, 13)
        Me.Label101.TabIndex = 0
        Me.Label101.Text = "ジョギング（軽い）"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.txtCalKei)
        Me.GroupBox1.Controls.Add(Me.Label136)
        Me.GroupBox1.Controls.Add(Me.Label135)
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Controls.Add(Me.Label139)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.btnSesyuCalClear)
        Me.GroupBox1.Controls.Add(Me.txtSesyuCal)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(19, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(607, 278)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "摂取カロリー計算"
        '
        'txtCalKei
        '
        Me.txtCalKei.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCalKei.Location = New System.Drawing.Point(323, 17)
        Me.txtCalKei.MaxLength = 5
        Me.txtCalKei.Name = "txtCalKei"
        Me.txtCalKei.ShortcutsEnabled = False
        Me.txtCalKei.Size = New System.Drawing.Size(51, 22)
        Me.txtCalKei.TabIndex = 1
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label136.Location = New System.Drawing.Point(5, 258)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(543, 13)
        Me.Label136.TabIndex = 5
        Me.Label136.Text = "※お菓子等のカロリー表示され、数値入力できるもの以外の目安として、上記チェック表をご利用ください。"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.Red
        Me.Label135.Location = New System.Drawing.Point(4, 22)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(316, 12)
        Me.Label135.TabIndex = 0
        Me.Label135.Text = "リストにない食品や、すでにわかっている食品カロリーが加算できます"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label139.Location = New System.Drawing.Point(374, 24)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(35, 15)
        Me.Label139.TabIndex = 6
        Me.Label139.Text = "kｃａｌ"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label137.Location = New System.Drawing.Point(7, 201)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(510, 13)
        Me.Label137.TabIndex = 7
        Me.Label137.Text = "※体質や体調によって実際消費されるカロリーは異なりますので、あくまで目安としてご利用ください。"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label137)
        Me.GroupBox2.Controls.Add(Me.txtWeight)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.TabControl2)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.btnSyouhiCal)
        Me.GroupBox2.Controls.Add(Me.txtSyouhiCal)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(19, 309)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(607, 217)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "消費カロリー計算"
        '
        'txtWeight
        '
        Me.txtWeight.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtWeight.Location = New System.Drawing.Point(296, 19)
        Me.txtWeight.MaxLength = 5
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.ShortcutsEnabled = False
        Me.txtWeight.Size = New System.Drawing.Size(49, 22)
        Me.txtWeight.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(207, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(87, 15)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "本日の体重："
        '
        'picBn
        '
        Me.picBn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBn.Image = My.Resources.Resources.bn2
        Me.picBn.Location = New System.Drawing.Point(24, 592)
        Me.picBn.Name = "picBn"
        Me.picBn.Size = New System.Drawing.Size(463, 78)
        Me.picBn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBn.TabIndex = 196
        Me.picBn.TabStop = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "カロリー"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 30
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "説明"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 250
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 40
        '
        'frmDalneria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(638, 706)
        Me.Controls.Add(Me.picBn)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnTojiru)
        Me.Controls.Add(Me.btnDaietto)
        Me.Controls.Add(Me.btnHonSaito)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnKekka)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtKekka)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmDalneria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "らくらく計算・シーナ君"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgGohan2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgGohan1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        CType(Me.dgSusi2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgSusi1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.dgOkazu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.dgMen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.dgPan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.dgKudamono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        CType(Me.dgNomimono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.picBn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
