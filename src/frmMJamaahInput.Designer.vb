<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMJamaahInput
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMJamaahInput))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cboInfakRutin = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNamaKepalaKeluarga = New DevExpress.XtraEditors.TextEdit()
        Me.txtKodeKepalaKeluarga = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblKepalaKeluarga = New DevExpress.XtraEditors.LabelControl()
        Me.txtRecnum = New DevExpress.XtraEditors.TextEdit()
        Me.cboStatusPendidikan = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cboDapukan = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtProfesi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKeahlian = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.cboMubalegh = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.cboPeranKeluarga = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.cboStatusKeluarga = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.cboStatusPernikahan = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.cboGolDarah = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cboJenisKelamin = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.dtTglLahir = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNama = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTempatLahir = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdKeluar = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.cboInfakRutin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNamaKepalaKeluarga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKodeKepalaKeluarga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecnum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStatusPendidikan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDapukan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProfesi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKeahlian.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMubalegh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPeranKeluarga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStatusKeluarga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStatusPernikahan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGolDarah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboJenisKelamin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTglLahir.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtTglLahir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTempatLahir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cboInfakRutin)
        Me.PanelControl1.Controls.Add(Me.LabelControl27)
        Me.PanelControl1.Controls.Add(Me.LabelControl28)
        Me.PanelControl1.Controls.Add(Me.txtNamaKepalaKeluarga)
        Me.PanelControl1.Controls.Add(Me.txtKodeKepalaKeluarga)
        Me.PanelControl1.Controls.Add(Me.lblKepalaKeluarga)
        Me.PanelControl1.Controls.Add(Me.txtRecnum)
        Me.PanelControl1.Controls.Add(Me.cboStatusPendidikan)
        Me.PanelControl1.Controls.Add(Me.cboDapukan)
        Me.PanelControl1.Controls.Add(Me.LabelControl25)
        Me.PanelControl1.Controls.Add(Me.LabelControl26)
        Me.PanelControl1.Controls.Add(Me.LabelControl23)
        Me.PanelControl1.Controls.Add(Me.LabelControl24)
        Me.PanelControl1.Controls.Add(Me.txtProfesi)
        Me.PanelControl1.Controls.Add(Me.LabelControl21)
        Me.PanelControl1.Controls.Add(Me.LabelControl22)
        Me.PanelControl1.Controls.Add(Me.txtKeahlian)
        Me.PanelControl1.Controls.Add(Me.LabelControl19)
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Controls.Add(Me.cboMubalegh)
        Me.PanelControl1.Controls.Add(Me.LabelControl17)
        Me.PanelControl1.Controls.Add(Me.LabelControl18)
        Me.PanelControl1.Controls.Add(Me.cboPeranKeluarga)
        Me.PanelControl1.Controls.Add(Me.LabelControl15)
        Me.PanelControl1.Controls.Add(Me.LabelControl16)
        Me.PanelControl1.Controls.Add(Me.cboStatusKeluarga)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.LabelControl14)
        Me.PanelControl1.Controls.Add(Me.cboStatusPernikahan)
        Me.PanelControl1.Controls.Add(Me.LabelControl11)
        Me.PanelControl1.Controls.Add(Me.LabelControl12)
        Me.PanelControl1.Controls.Add(Me.cboGolDarah)
        Me.PanelControl1.Controls.Add(Me.cboJenisKelamin)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.dtTglLahir)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.txtNama)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.txtTempatLahir)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 7)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(843, 410)
        Me.PanelControl1.TabIndex = 2
        '
        'cboInfakRutin
        '
        Me.cboInfakRutin.EditValue = "YA"
        Me.cboInfakRutin.Location = New System.Drawing.Point(182, 377)
        Me.cboInfakRutin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboInfakRutin.Name = "cboInfakRutin"
        Me.cboInfakRutin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboInfakRutin.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ya", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tidak", CType(1, Short), -1)})
        Me.cboInfakRutin.Size = New System.Drawing.Size(106, 22)
        Me.cboInfakRutin.TabIndex = 14
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Location = New System.Drawing.Point(169, 380)
        Me.LabelControl27.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl27.TabIndex = 60
        Me.LabelControl27.Text = ":"
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Location = New System.Drawing.Point(12, 380)
        Me.LabelControl28.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(88, 18)
        Me.LabelControl28.TabIndex = 59
        Me.LabelControl28.Text = "FR% Bulanan"
        '
        'txtNamaKepalaKeluarga
        '
        Me.txtNamaKepalaKeluarga.Location = New System.Drawing.Point(527, 208)
        Me.txtNamaKepalaKeluarga.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNamaKepalaKeluarga.Name = "txtNamaKepalaKeluarga"
        Me.txtNamaKepalaKeluarga.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNamaKepalaKeluarga.Properties.Appearance.Options.UseFont = True
        Me.txtNamaKepalaKeluarga.Properties.MaxLength = 20
        Me.txtNamaKepalaKeluarga.Properties.ReadOnly = True
        Me.txtNamaKepalaKeluarga.Size = New System.Drawing.Size(303, 24)
        Me.txtNamaKepalaKeluarga.TabIndex = 57
        '
        'txtKodeKepalaKeluarga
        '
        Me.txtKodeKepalaKeluarga.Location = New System.Drawing.Point(475, 208)
        Me.txtKodeKepalaKeluarga.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtKodeKepalaKeluarga.Name = "txtKodeKepalaKeluarga"
        Me.txtKodeKepalaKeluarga.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKodeKepalaKeluarga.Properties.Appearance.Options.UseFont = True
        Me.txtKodeKepalaKeluarga.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtKodeKepalaKeluarga.Properties.MaxLength = 2
        Me.txtKodeKepalaKeluarga.Size = New System.Drawing.Size(49, 24)
        Me.txtKodeKepalaKeluarga.TabIndex = 56
        '
        'lblKepalaKeluarga
        '
        Me.lblKepalaKeluarga.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKepalaKeluarga.Appearance.Options.UseFont = True
        Me.lblKepalaKeluarga.Location = New System.Drawing.Point(323, 210)
        Me.lblKepalaKeluarga.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblKepalaKeluarga.Name = "lblKepalaKeluarga"
        Me.lblKepalaKeluarga.Size = New System.Drawing.Size(145, 18)
        Me.lblKepalaKeluarga.TabIndex = 55
        Me.lblKepalaKeluarga.Text = "--> Kepala Keluarga  :"
        '
        'txtRecnum
        '
        Me.txtRecnum.EditValue = ""
        Me.txtRecnum.Location = New System.Drawing.Point(182, 9)
        Me.txtRecnum.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRecnum.Name = "txtRecnum"
        Me.txtRecnum.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecnum.Properties.Appearance.Options.UseFont = True
        Me.txtRecnum.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRecnum.Properties.MaxLength = 50
        Me.txtRecnum.Properties.ReadOnly = True
        Me.txtRecnum.Size = New System.Drawing.Size(35, 24)
        Me.txtRecnum.TabIndex = 54
        '
        'cboStatusPendidikan
        '
        Me.cboStatusPendidikan.EditValue = CType(14, Short)
        Me.cboStatusPendidikan.Location = New System.Drawing.Point(182, 292)
        Me.cboStatusPendidikan.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboStatusPendidikan.Name = "cboStatusPendidikan"
        Me.cboStatusPendidikan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStatusPendidikan.Properties.DropDownRows = 10
        Me.cboStatusPendidikan.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("TIDAK LULUS", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("TK/PAUD", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("SD", CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("SMP", CType(3, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("SMA/K", CType(4, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("KULIAH D1-D3", CType(5, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("KULIAH D4/S1", CType(6, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("KULIAH S2", CType(7, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("LULUS S2", CType(8, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("LULUS D4/S1", CType(9, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("LULUS D1-D3", CType(10, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("LULUS SMA/K", CType(11, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("LULUS SMP", CType(12, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("LULUS SD", CType(13, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("LULUS TK/PAUD", CType(14, Short), -1)})
        Me.cboStatusPendidikan.Size = New System.Drawing.Size(134, 22)
        Me.cboStatusPendidikan.TabIndex = 11
        '
        'cboDapukan
        '
        Me.cboDapukan.EditValue = CType(8, Short)
        Me.cboDapukan.Location = New System.Drawing.Point(182, 37)
        Me.cboDapukan.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboDapukan.Name = "cboDapukan"
        Me.cboDapukan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDapukan.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("-", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("KI", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Wakil", CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("KU", CType(3, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Penerobos", CType(4, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Mubalegh/ghot", CType(5, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("PJP", CType(6, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tim Aghnia", CType(7, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tim Pembangunan", CType(8, Short), -1)})
        Me.cboDapukan.Size = New System.Drawing.Size(134, 22)
        Me.cboDapukan.TabIndex = 1
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(169, 41)
        Me.LabelControl25.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl25.TabIndex = 51
        Me.LabelControl25.Text = ":"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(12, 41)
        Me.LabelControl26.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(160, 18)
        Me.LabelControl26.TabIndex = 50
        Me.LabelControl26.Text = "Dapukan dalam Jama'ah"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Appearance.Options.UseForeColor = True
        Me.LabelControl23.Location = New System.Drawing.Point(169, 352)
        Me.LabelControl23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl23.TabIndex = 49
        Me.LabelControl23.Text = ":"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Appearance.Options.UseForeColor = True
        Me.LabelControl24.Location = New System.Drawing.Point(12, 352)
        Me.LabelControl24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(113, 18)
        Me.LabelControl24.TabIndex = 48
        Me.LabelControl24.Text = "Profesi/Pekerjaan"
        '
        'txtProfesi
        '
        Me.txtProfesi.Location = New System.Drawing.Point(182, 348)
        Me.txtProfesi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtProfesi.Name = "txtProfesi"
        Me.txtProfesi.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfesi.Properties.Appearance.Options.UseFont = True
        Me.txtProfesi.Properties.MaxLength = 50
        Me.txtProfesi.Size = New System.Drawing.Size(211, 24)
        Me.txtProfesi.TabIndex = 13
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Appearance.Options.UseForeColor = True
        Me.LabelControl21.Location = New System.Drawing.Point(169, 324)
        Me.LabelControl21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl21.TabIndex = 46
        Me.LabelControl21.Text = ":"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseForeColor = True
        Me.LabelControl22.Location = New System.Drawing.Point(12, 324)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(133, 18)
        Me.LabelControl22.TabIndex = 45
        Me.LabelControl22.Text = "Keahlian yang dimiliki"
        '
        'txtKeahlian
        '
        Me.txtKeahlian.Location = New System.Drawing.Point(182, 320)
        Me.txtKeahlian.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtKeahlian.Name = "txtKeahlian"
        Me.txtKeahlian.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKeahlian.Properties.Appearance.Options.UseFont = True
        Me.txtKeahlian.Properties.MaxLength = 50
        Me.txtKeahlian.Size = New System.Drawing.Size(211, 24)
        Me.txtKeahlian.TabIndex = 12
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(169, 295)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl19.TabIndex = 42
        Me.LabelControl19.Text = ":"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(12, 295)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(113, 18)
        Me.LabelControl20.TabIndex = 41
        Me.LabelControl20.Text = "Status Pendidikan"
        '
        'cboMubalegh
        '
        Me.cboMubalegh.EditValue = "YA"
        Me.cboMubalegh.Location = New System.Drawing.Point(182, 263)
        Me.cboMubalegh.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboMubalegh.Name = "cboMubalegh"
        Me.cboMubalegh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboMubalegh.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ya", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Tidak", CType(1, Short), -1)})
        Me.cboMubalegh.Size = New System.Drawing.Size(106, 22)
        Me.cboMubalegh.TabIndex = 10
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(169, 267)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl17.TabIndex = 39
        Me.LabelControl17.Text = ":"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(12, 267)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(97, 18)
        Me.LabelControl18.TabIndex = 38
        Me.LabelControl18.Text = "Mubalegh/ghot"
        '
        'cboPeranKeluarga
        '
        Me.cboPeranKeluarga.EditValue = CType(8, Short)
        Me.cboPeranKeluarga.Location = New System.Drawing.Point(182, 235)
        Me.cboPeranKeluarga.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboPeranKeluarga.Name = "cboPeranKeluarga"
        Me.cboPeranKeluarga.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPeranKeluarga.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Buyut", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Kakek", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Nenek", CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ayah", CType(3, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Ibu", CType(4, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Anak", CType(5, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Cucu", CType(6, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Cicit", CType(7, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Saudara", CType(8, Short), -1)})
        Me.cboPeranKeluarga.Size = New System.Drawing.Size(106, 22)
        Me.cboPeranKeluarga.TabIndex = 9
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(169, 239)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl15.TabIndex = 36
        Me.LabelControl15.Text = ":"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(12, 239)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(98, 18)
        Me.LabelControl16.TabIndex = 35
        Me.LabelControl16.Text = "Peran Keluarga"
        '
        'cboStatusKeluarga
        '
        Me.cboStatusKeluarga.EditValue = CType(0, Short)
        Me.cboStatusKeluarga.Location = New System.Drawing.Point(182, 207)
        Me.cboStatusKeluarga.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboStatusKeluarga.Name = "cboStatusKeluarga"
        Me.cboStatusKeluarga.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStatusKeluarga.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Kepala Keluarga", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Anggota Keluarga", CType(1, Short), -1)})
        Me.cboStatusKeluarga.Size = New System.Drawing.Size(134, 22)
        Me.cboStatusKeluarga.TabIndex = 7
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(169, 210)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl13.TabIndex = 33
        Me.LabelControl13.Text = ":"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(12, 210)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(102, 18)
        Me.LabelControl14.TabIndex = 32
        Me.LabelControl14.Text = "Status Keluarga"
        '
        'cboStatusPernikahan
        '
        Me.cboStatusPernikahan.EditValue = CType(0, Short)
        Me.cboStatusPernikahan.Location = New System.Drawing.Point(182, 178)
        Me.cboStatusPernikahan.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboStatusPernikahan.Name = "cboStatusPernikahan"
        Me.cboStatusPernikahan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStatusPernikahan.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Menikah", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Lajang", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Janda", CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Duda", CType(3, Short), -1)})
        Me.cboStatusPernikahan.Size = New System.Drawing.Size(106, 22)
        Me.cboStatusPernikahan.TabIndex = 6
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(169, 182)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl11.TabIndex = 30
        Me.LabelControl11.Text = ":"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(12, 182)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(116, 18)
        Me.LabelControl12.TabIndex = 29
        Me.LabelControl12.Text = "Status Pernikahan"
        '
        'cboGolDarah
        '
        Me.cboGolDarah.EditValue = CType(0, Short)
        Me.cboGolDarah.Location = New System.Drawing.Point(182, 150)
        Me.cboGolDarah.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboGolDarah.Name = "cboGolDarah"
        Me.cboGolDarah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGolDarah.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("-", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("A", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("B", CType(2, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("AB", CType(3, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("O", CType(4, Short), -1)})
        Me.cboGolDarah.Size = New System.Drawing.Size(106, 22)
        Me.cboGolDarah.TabIndex = 5
        '
        'cboJenisKelamin
        '
        Me.cboJenisKelamin.EditValue = CType(0, Short)
        Me.cboJenisKelamin.Location = New System.Drawing.Point(182, 122)
        Me.cboJenisKelamin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboJenisKelamin.Name = "cboJenisKelamin"
        Me.cboJenisKelamin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboJenisKelamin.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Laki-laki", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Perempuan", CType(1, Short), -1)})
        Me.cboJenisKelamin.Size = New System.Drawing.Size(106, 22)
        Me.cboJenisKelamin.TabIndex = 4
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(169, 154)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl9.TabIndex = 26
        Me.LabelControl9.Text = ":"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(12, 154)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(69, 18)
        Me.LabelControl10.TabIndex = 25
        Me.LabelControl10.Text = "Gol. Darah"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(169, 97)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl7.TabIndex = 23
        Me.LabelControl7.Text = ":"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New System.Drawing.Point(12, 97)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(60, 18)
        Me.LabelControl8.TabIndex = 22
        Me.LabelControl8.Text = "Tgl. Lahir"
        '
        'dtTglLahir
        '
        Me.dtTglLahir.EditValue = Nothing
        Me.dtTglLahir.Location = New System.Drawing.Point(182, 94)
        Me.dtTglLahir.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtTglLahir.Name = "dtTglLahir"
        Me.dtTglLahir.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTglLahir.Properties.Appearance.Options.UseFont = True
        Me.dtTglLahir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtTglLahir.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtTglLahir.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtTglLahir.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtTglLahir.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtTglLahir.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtTglLahir.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.Strong
        Me.dtTglLahir.Properties.Mask.BeepOnError = True
        Me.dtTglLahir.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtTglLahir.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtTglLahir.Properties.MaxLength = 30
        Me.dtTglLahir.Properties.NullText = "hari/bulan/tahun"
        Me.dtTglLahir.Size = New System.Drawing.Size(106, 24)
        Me.dtTglLahir.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(169, 126)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl5.TabIndex = 20
        Me.LabelControl5.Text = ":"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(12, 126)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(86, 18)
        Me.LabelControl6.TabIndex = 19
        Me.LabelControl6.Text = "Jenis Kelamin"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(169, 69)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = ":"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(169, 12)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(5, 18)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = ":"
        '
        'txtNama
        '
        Me.txtNama.EditValue = ""
        Me.txtNama.Location = New System.Drawing.Point(220, 9)
        Me.txtNama.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNama.Name = "txtNama"
        Me.txtNama.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNama.Properties.Appearance.Options.UseFont = True
        Me.txtNama.Properties.MaxLength = 50
        Me.txtNama.Size = New System.Drawing.Size(303, 24)
        Me.txtNama.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(98, 18)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Nama Lengkap"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 69)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(87, 18)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Tempat Lahir"
        '
        'txtTempatLahir
        '
        Me.txtTempatLahir.Location = New System.Drawing.Point(182, 65)
        Me.txtTempatLahir.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTempatLahir.Name = "txtTempatLahir"
        Me.txtTempatLahir.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTempatLahir.Properties.Appearance.Options.UseFont = True
        Me.txtTempatLahir.Properties.MaxLength = 50
        Me.txtTempatLahir.Size = New System.Drawing.Size(211, 24)
        Me.txtTempatLahir.TabIndex = 2
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.SimpleButton1)
        Me.PanelControl2.Controls.Add(Me.cmdKeluar)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 420)
        Me.PanelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(859, 62)
        Me.PanelControl2.TabIndex = 17
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton1.Location = New System.Drawing.Point(593, 5)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(128, 49)
        Me.SimpleButton1.TabIndex = 10
        Me.SimpleButton1.Text = "&Simpan"
        '
        'cmdKeluar
        '
        Me.cmdKeluar.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKeluar.Appearance.Options.UseFont = True
        Me.cmdKeluar.ImageOptions.Image = CType(resources.GetObject("cmdKeluar.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdKeluar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdKeluar.Location = New System.Drawing.Point(723, 5)
        Me.cmdKeluar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdKeluar.Name = "cmdKeluar"
        Me.cmdKeluar.Size = New System.Drawing.Size(128, 49)
        Me.cmdKeluar.TabIndex = 9
        Me.cmdKeluar.Text = "&Keluar"
        '
        'frmMJamaahInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(859, 482)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmMJamaahInput"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Input Data Jama'ah :"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.cboInfakRutin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNamaKepalaKeluarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKodeKepalaKeluarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecnum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStatusPendidikan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDapukan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProfesi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKeahlian.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMubalegh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPeranKeluarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStatusKeluarga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStatusPernikahan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGolDarah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboJenisKelamin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTglLahir.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTglLahir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTempatLahir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboInfakRutin As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNamaKepalaKeluarga As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtKodeKepalaKeluarga As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents lblKepalaKeluarga As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRecnum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboStatusPendidikan As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents cboDapukan As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProfesi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKeahlian As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboMubalegh As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboPeranKeluarga As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboStatusKeluarga As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboStatusPernikahan As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboGolDarah As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents cboJenisKelamin As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtTglLahir As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNama As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTempatLahir As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdKeluar As DevExpress.XtraEditors.SimpleButton
End Class
