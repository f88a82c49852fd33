<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.FR_MASTER = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FR_INPUT_DATA = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.FR_KAS = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LAPORAN = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.UTILITI_SYSTEM = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.M1 = New DevExpress.XtraBars.BarButtonItem()
        Me.M2 = New DevExpress.XtraBars.BarButtonItem()
        Me.M3 = New DevExpress.XtraBars.BarButtonItem()
        Me.M4 = New DevExpress.XtraBars.BarButtonItem()
        Me.M5 = New DevExpress.XtraBars.BarButtonItem()
        Me.M6 = New DevExpress.XtraBars.BarButtonItem()
        Me.M8 = New DevExpress.XtraBars.BarButtonItem()
        Me.M9 = New DevExpress.XtraBars.BarButtonItem()
        Me.L1 = New DevExpress.XtraBars.BarButtonItem()
        Me.L2 = New DevExpress.XtraBars.BarButtonItem()
        Me.L3 = New DevExpress.XtraBars.BarButtonItem()
        Me.U1 = New DevExpress.XtraBars.BarButtonItem()
        Me.barHapusData = New DevExpress.XtraBars.BarButtonItem()
        Me.M7 = New DevExpress.XtraBars.BarButtonItem()
        Me.M10 = New DevExpress.XtraBars.BarButtonItem()
        Me.M11 = New DevExpress.XtraBars.BarButtonItem()
        Me.M12 = New DevExpress.XtraBars.BarButtonItem()
        Me.L4 = New DevExpress.XtraBars.BarButtonItem()
        Me.L5 = New DevExpress.XtraBars.BarButtonItem()
        Me.L6 = New DevExpress.XtraBars.BarButtonItem()
        Me.L7 = New DevExpress.XtraBars.BarButtonItem()
        Me.L8 = New DevExpress.XtraBars.BarButtonItem()
        Me.U2 = New DevExpress.XtraBars.BarButtonItem()
        Me.U3 = New DevExpress.XtraBars.BarButtonItem()
        Me.U4 = New DevExpress.XtraBars.BarButtonItem()
        Me.U5 = New DevExpress.XtraBars.BarButtonItem()
        Me.U6 = New DevExpress.XtraBars.BarButtonItem()
        Me.U7 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'M1
        '
        Me.M1.Caption = "Data Jama'ah"
        Me.M1.Name = "M1"
        '
        'M2
        '
        Me.M2.Caption = "Template FR"
        Me.M2.Name = "M2"
        '
        'M3
        '
        Me.M3.Caption = "Daftar Nama Setoran"
        Me.M3.Name = "M3"
        '
        'M4
        '
        Me.M4.Caption = "Input FR Bulanan"
        Me.M4.Name = "M4"
        '
        'M5
        '
        Me.M5.Caption = "Setoran KU 2"
        Me.M5.Name = "M5"
        '
        'M6
        '
        Me.M6.Caption = "Setoran KU 3"
        Me.M6.Name = "M6"
        '
        'M8
        '
        Me.M8.Caption = "Kas Masuk"
        Me.M8.Name = "M8"
        '
        'M9
        '
        Me.M9.Caption = "Kas Keluar"
        Me.M9.Name = "M9"
        '
        'L1
        '
        Me.L1.Caption = "Laporan Data FR"
        Me.L1.Name = "L1"
        '
        'L2
        '
        Me.L2.Caption = "Rekap Data Jama'ah"
        Me.L2.Name = "L2"
        '
        'L3
        '
        Me.L3.Caption = "Laporan Mutasi Kas"
        Me.L3.Name = "L3"
        '
        'U1
        '
        Me.U1.Caption = "Koneksi Database"
        Me.U1.Name = "U1"
        '
        'barHapusData
        '
        Me.barHapusData.Caption = "Hapus Data"
        Me.barHapusData.Name = "barHapusData"
        '
        'M7
        '
        Me.M7.Name = "M7"
        '
        'M10
        '
        Me.M10.Name = "M10"
        '
        'M11
        '
        Me.M11.Name = "M11"
        '
        'M12
        '
        Me.M12.Name = "M12"
        '
        'L4
        '
        Me.L4.Name = "L4"
        '
        'L5
        '
        Me.L5.Name = "L5"
        '
        'L6
        '
        Me.L6.Name = "L6"
        '
        'L7
        '
        Me.L7.Name = "L7"
        '
        'L8
        '
        Me.L8.Name = "L8"
        '
        'U2
        '
        Me.U2.Name = "U2"
        '
        'U3
        '
        Me.U3.Name = "U3"
        '
        'U4
        '
        Me.U4.Name = "U4"
        '
        'U5
        '
        Me.U5.Name = "U5"
        '
        'U6
        '
        Me.U6.Name = "U6"
        '
        'U7
        '
        Me.U7.Name = "U7"
        '
        'FR_MASTER
        '
        Me.FR_MASTER.ItemLinks.Add(Me.M1)
        Me.FR_MASTER.ItemLinks.Add(Me.M2)
        Me.FR_MASTER.ItemLinks.Add(Me.M3)
        Me.FR_MASTER.Name = "FR_MASTER"
        Me.FR_MASTER.Text = "Master"
        '
        'FR_INPUT_DATA
        '
        Me.FR_INPUT_DATA.ItemLinks.Add(Me.M4)
        Me.FR_INPUT_DATA.ItemLinks.Add(Me.M5)
        Me.FR_INPUT_DATA.ItemLinks.Add(Me.M6)
        Me.FR_INPUT_DATA.Name = "FR_INPUT_DATA"
        Me.FR_INPUT_DATA.Text = "Input Data"
        '
        'FR_KAS
        '
        Me.FR_KAS.ItemLinks.Add(Me.M8)
        Me.FR_KAS.ItemLinks.Add(Me.M9)
        Me.FR_KAS.Name = "FR_KAS"
        Me.FR_KAS.Text = "Kas"
        '
        'LAPORAN
        '
        Me.LAPORAN.ItemLinks.Add(Me.L1)
        Me.LAPORAN.ItemLinks.Add(Me.L2)
        Me.LAPORAN.ItemLinks.Add(Me.L3)
        Me.LAPORAN.Name = "LAPORAN"
        Me.LAPORAN.Text = "Laporan"
        '
        'UTILITI_SYSTEM
        '
        Me.UTILITI_SYSTEM.ItemLinks.Add(Me.U1)
        Me.UTILITI_SYSTEM.ItemLinks.Add(Me.barHapusData)
        Me.UTILITI_SYSTEM.Name = "UTILITI_SYSTEM"
        Me.UTILITI_SYSTEM.Text = "Utiliti System"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.Add(Me.FR_MASTER)
        Me.RibbonPage1.Groups.Add(Me.FR_INPUT_DATA)
        Me.RibbonPage1.Groups.Add(Me.FR_KAS)
        Me.RibbonPage1.Groups.Add(Me.LAPORAN)
        Me.RibbonPage1.Groups.Add(Me.UTILITI_SYSTEM)
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Menu"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.Add(Me.RibbonPage1)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 640)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PROGRAM FR"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents FR_MASTER As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FR_INPUT_DATA As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FR_KAS As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LAPORAN As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UTILITI_SYSTEM As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents M1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents M2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents M3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents M4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents M5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents M6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents M8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents M9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents L1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents L2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents L3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents U1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barHapusData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents M7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents M10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents M11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents M12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents L4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents L5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents L6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents L7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents L8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents U2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents U3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents U4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents U5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents U6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents U7 As DevExpress.XtraBars.BarButtonItem
End Class
