<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.dtpTo = New System.Windows.Forms.DateTimePicker
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnHelp = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.btnHyopreview = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblAge = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblRisou = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnHenkou = New System.Windows.Forms.Button
        Me.lblShintyou = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lblSex = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnBmi = New System.Windows.Forms.Button
        Me.btnKouketuatu = New System.Windows.Forms.Button
        Me.btnDiet = New System.Windows.Forms.Button
        Me.btnTounyoubyou = New System.Windows.Forms.Button
        Me.btnSupport = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.dgMydata = New System.Windows.Forms.DataGridView
        Me.btnShinki = New System.Windows.Forms.Button
        Me.btnEnd = New System.Windows.Forms.Button
        Me.btnDalneria = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbWeight = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblMeyasu = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.picBn = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.dgMydata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtpTo
        '
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(287, 164)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(133, 20)
        Me.dtpTo.TabIndex = 8
        Me.dtpTo.Value = New Date(2008, 4, 20, 0, 0, 0, 0)
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(118, 164)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(136, 20)
        Me.dtpFrom.TabIndex = 6
        Me.dtpFrom.Value = New Date(2008, 4, 15, 0, 0, 0, 0)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "糖尿病・ダイエット対策"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(147, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(237, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "メタボリックバスター・シーナ君"
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(394, 20)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(78, 23)
        Me.btnHelp.TabIndex = 2
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(17, 168)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 16)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "ダイエット期間"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(261, 168)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "～"
        '
        'btnHyopreview
        '
        Me.btnHyopreview.BackColor = System.Drawing.Color.Cyan
        Me.btnHyopreview.Location = New System.Drawing.Point(437, 163)
        Me.btnHyopreview.Name = "btnHyopreview"
        Me.btnHyopreview.Size = New System.Drawing.Size(81, 23)
        Me.btnHyopreview.TabIndex = 9
        Me.btnHyopreview.Text = "表を見る"
        Me.btnHyopreview.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(524, 168)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(210, 15)
        Me.Label18.TabIndex = 10
        Me.Label18.Text = "（７日間以上で最大１８０日以内）"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblAge)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lblRisou)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.btnHenkou)
        Me.GroupBox1.Controls.Add(Me.lblShintyou)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.lblSex)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(20, 50)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 105)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "基本情報"
        '
        'lblAge
        '
        Me.lblAge.AutoSize = True
        Me.lblAge.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAge.Location = New System.Drawing.Point(82, 71)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(38, 15)
        Me.lblAge.TabIndex = 5
        Me.lblAge.Text = "30才"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(40, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 15)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "年齢："
        '
        'lblRisou
        '
        Me.lblRisou.AutoSize = True
        Me.lblRisou.Location = New System.Drawing.Point(330, 44)
        Me.lblRisou.Name = "lblRisou"
        Me.lblRisou.Size = New System.Drawing.Size(24, 16)
        Me.lblRisou.TabIndex = 9
        Me.lblRisou.Text = "65"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(209, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "あなたの理想体重："
        '
        'btnHenkou
        '
        Me.btnHenkou.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHenkou.Location = New System.Drawing.Point(212, 71)
        Me.btnHenkou.Name = "btnHenkou"
        Me.btnHenkou.Size = New System.Drawing.Size(213, 28)
        Me.btnHenkou.TabIndex = 10
        Me.btnHenkou.Text = "基本情報及びパスワードの変更"
        Me.btnHenkou.UseVisualStyleBackColor = True
        '
        'lblShintyou
        '
        Me.lblShintyou.AutoSize = True
        Me.lblShintyou.Location = New System.Drawing.Point(251, 21)
        Me.lblShintyou.Name = "lblShintyou"
        Me.lblShintyou.Size = New System.Drawing.Size(32, 16)
        Me.lblShintyou.TabIndex = 7
        Me.lblShintyou.Text = "173"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(209, 21)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 15)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "身長："
        '
        'lblSex
        '
        Me.lblSex.AutoSize = True
        Me.lblSex.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSex.Location = New System.Drawing.Point(82, 45)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(37, 15)
        Me.lblSex.TabIndex = 3
        Me.lblSex.Text = "性別"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(40, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "性別："
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblName.Location = New System.Drawing.Point(82, 22)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(92, 15)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "山田　太郎様"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "お名前："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnBmi)
        Me.GroupBox2.Controls.Add(Me.btnKouketuatu)
        Me.GroupBox2.Controls.Add(Me.btnDiet)
        Me.GroupBox2.Controls.Add(Me.btnTounyoubyou)
        Me.GroupBox2.Controls.Add(Me.btnSupport)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(468, 50)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(519, 54)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "豆知識"
        '
        'btnBmi
        '
        Me.btnBmi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnBmi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBmi.Location = New System.Drawing.Point(368, 20)
        Me.btnBmi.Name = "btnBmi"
        Me.btnBmi.Size = New System.Drawing.Size(104, 23)
        Me.btnBmi.TabIndex = 4
        Me.btnBmi.Text = "BMI・高脂血症"
        Me.btnBmi.UseVisualStyleBackColor = False
        '
        'btnKouketuatu
        '
        Me.btnKouketuatu.BackColor = System.Drawing.Color.Lime
        Me.btnKouketuatu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKouketuatu.Location = New System.Drawing.Point(283, 20)
        Me.btnKouketuatu.Name = "btnKouketuatu"
        Me.btnKouketuatu.Size = New System.Drawing.Size(81, 23)
        Me.btnKouketuatu.TabIndex = 3
        Me.btnKouketuatu.Text = "高血圧の方"
        Me.btnKouketuatu.UseVisualStyleBackColor = False
        '
        'btnDiet
        '
        Me.btnDiet.BackColor = System.Drawing.Color.Yellow
        Me.btnDiet.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDiet.Location = New System.Drawing.Point(203, 20)
        Me.btnDiet.Name = "btnDiet"
        Me.btnDiet.Size = New System.Drawing.Size(76, 23)
        Me.btnDiet.TabIndex = 2
        Me.btnDiet.Text = "ダイエット"
        Me.btnDiet.UseVisualStyleBackColor = False
        '
        'btnTounyoubyou
        '
        Me.btnTounyoubyou.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnTounyoubyou.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTounyoubyou.Location = New System.Drawing.Point(118, 20)
        Me.btnTounyoubyou.Name = "btnTounyoubyou"
        Me.btnTounyoubyou.Size = New System.Drawing.Size(81, 23)
        Me.btnTounyoubyou.TabIndex = 1
        Me.btnTounyoubyou.Text = "糖尿病の方"
        Me.btnTounyoubyou.UseVisualStyleBackColor = False
        '
        'btnSupport
        '
        Me.btnSupport.BackColor = System.Drawing.Color.Red
        Me.btnSupport.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSupport.Location = New System.Drawing.Point(9, 20)
        Me.btnSupport.Name = "btnSupport"
        Me.btnSupport.Size = New System.Drawing.Size(103, 23)
        Me.btnSupport.TabIndex = 0
        Me.btnSupport.Text = "サポートについて"
        Me.btnSupport.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(19, 256)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(986, 281)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Myデータ　　　※BMIはデータ保存時、自動計算されます。"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.83673!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.44898!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.71429!))
        Me.TableLayoutPanel6.Controls.Add(Me.btnSave, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.btnDelete, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.dgMydata, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.btnShinki, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 88.54962!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.45038!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(980, 262)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSave.Location = New System.Drawing.Point(240, 235)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(92, 23)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "データの保存"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(118, 235)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(92, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "選択行の削除"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'dgMydata
        '
        Me.dgMydata.AllowUserToAddRows = False
        Me.dgMydata.AllowUserToDeleteRows = False
        Me.dgMydata.AllowUserToResizeColumns = False
        Me.dgMydata.AllowUserToResizeRows = False
        Me.dgMydata.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgMydata.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel6.SetColumnSpan(Me.dgMydata, 3)
        Me.dgMydata.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMydata.Location = New System.Drawing.Point(3, 3)
        Me.dgMydata.MultiSelect = False
        Me.dgMydata.Name = "dgMydata"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgMydata.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMydata.RowTemplate.Height = 21
        Me.dgMydata.Size = New System.Drawing.Size(974, 226)
        Me.dgMydata.TabIndex = 0
        '
        'btnShinki
        '
        Me.btnShinki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnShinki.Location = New System.Drawing.Point(3, 235)
        Me.btnShinki.Name = "btnShinki"
        Me.btnShinki.Size = New System.Drawing.Size(81, 23)
        Me.btnShinki.TabIndex = 1
        Me.btnShinki.Text = "行の追加"
        Me.btnShinki.UseVisualStyleBackColor = True
        '
        'btnEnd
        '
        Me.btnEnd.Location = New System.Drawing.Point(937, 589)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(68, 31)
        Me.btnEnd.TabIndex = 18
        Me.btnEnd.Text = "終了"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'btnDalneria
        '
        Me.btnDalneria.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnDalneria.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDalneria.Location = New System.Drawing.Point(19, 198)
        Me.btnDalneria.Name = "btnDalneria"
        Me.btnDalneria.Size = New System.Drawing.Size(355, 28)
        Me.btnDalneria.TabIndex = 13
        Me.btnDalneria.Text = "摂取カロリー＆消費カロリーらくらく計算　シーナ君"
        Me.btnDalneria.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(756, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 15)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "期間中減らしたい体重："
        '
        'cmbWeight
        '
        Me.cmbWeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWeight.FormattingEnabled = True
        Me.cmbWeight.Location = New System.Drawing.Point(912, 165)
        Me.cmbWeight.Name = "cmbWeight"
        Me.cmbWeight.Size = New System.Drawing.Size(75, 21)
        Me.cmbWeight.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(667, 198)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(238, 15)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "目標達成に必要な1日の消費カロリー："
        '
        'lblMeyasu
        '
        Me.lblMeyasu.AutoSize = True
        Me.lblMeyasu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeyasu.Location = New System.Drawing.Point(912, 198)
        Me.lblMeyasu.Name = "lblMeyasu"
        Me.lblMeyasu.Size = New System.Drawing.Size(32, 15)
        Me.lblMeyasu.TabIndex = 15
        Me.lblMeyasu.Text = "kcal"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(22, 604)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(151, 15)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "(C)シーナコーポレーション"
        '
        'picBn
        '
        Me.picBn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBn.Image = My.Resources.Resources.bn1
        Me.picBn.Location = New System.Drawing.Point(22, 543)
        Me.picBn.Name = "picBn"
        Me.picBn.Size = New System.Drawing.Size(882, 54)
        Me.picBn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBn.TabIndex = 20
        Me.picBn.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(18, 233)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(615, 15)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "※シーナ君を使うと、計算した消費と摂取カロリーの数値が、選択されている行に自動的に反映されます。"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "MyDataID"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Format = "D"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.HeaderText = "体重（ｋｇ）"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = "0"
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.HeaderText = "個数"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1012, 629)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.picBn)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblMeyasu)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbWeight)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnDalneria)
        Me.Controls.Add(Me.btnEnd)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.btnHyopreview)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.dtpFrom)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "メタボリック自己管理ソフト　　メタボリックバスター・シーナ君"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        CType(Me.dgMydata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnHyopreview As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSex As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblShintyou As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents btnHenkou As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBmi As System.Windows.Forms.Button
    Friend WithEvents btnKouketuatu As System.Windows.Forms.Button
    Friend WithEvents btnDiet As System.Windows.Forms.Button
    Friend WithEvents btnTounyoubyou As System.Windows.Forms.Button
    Friend WithEvents btnSupport As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dgMydata As System.Windows.Forms.DataGridView
    Friend WithEvents btnShinki As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents btnDalneria As System.Windows.Forms.Button
    Friend WithEvents lblRisou As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblAge As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbWeight As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblMeyasu As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents picBn As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label

End Class
