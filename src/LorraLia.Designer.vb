Partial Class LorraLia
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GB_Auswertung As System.Windows.Forms.GroupBox
    Friend WithEvents LB_Auswertung3 As System.Windows.Forms.Label
    Friend WithEvents LB_Auswertung2 As System.Windows.Forms.Label
    Friend WithEvents LB_Auswertung1 As System.Windows.Forms.Label
    Friend WithEvents TP_Tool3_1 As System.Windows.Forms.TabPage
    Friend WithEvents TP_Tool2_1 As System.Windows.Forms.TabPage
    Friend WithEvents TP_Tool1_2 As System.Windows.Forms.TabPage
    Friend WithEvents TP_Tool1_1 As System.Windows.Forms.TabPage
    Friend WithEvents Domain_Bezeichnungen As System.Windows.Forms.DomainUpDown
    Friend WithEvents GB_SanSpezDaten As System.Windows.Forms.GroupBox
    Friend WithEvents TB_erwLeerstand As System.Windows.Forms.TextBox
    Friend WithEvents TB_MieteNachSan As System.Windows.Forms.TextBox
    Friend WithEvents TB_NachtrHerstKo As System.Windows.Forms.TextBox
    Friend WithEvents TB_EkZins As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Neu As System.Windows.Forms.MenuItem
    Friend WithEvents Oeffnen As System.Windows.Forms.MenuItem
    Friend WithEvents Chart_Tool3_1 As AxMSChart20Lib.AxMSChart
    Friend WithEvents Speichern As System.Windows.Forms.MenuItem
    Friend WithEvents Bearbeiten As System.Windows.Forms.MenuItem
    Friend WithEvents Chart_Tool2_1 As AxMSChart20Lib.AxMSChart
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Info As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TB_Neu As System.Windows.Forms.ToolBarButton
    Friend WithEvents TB_Oeffnen As System.Windows.Forms.ToolBarButton
    Friend WithEvents TB_Speichern As System.Windows.Forms.ToolBarButton
    Friend WithEvents Chart_Tool1_2 As AxMSChart20Lib.AxMSChart
    Friend WithEvents TB_Splitter_1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Schliessen As System.Windows.Forms.MenuItem
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Beenden As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Chart_Tool1_1 As AxMSChart20Lib.AxMSChart
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents AxMSChart1 As AxMSChart20Lib.AxMSChart
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AxMSChart2 As AxMSChart20Lib.AxMSChart
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents AxMSChart3 As AxMSChart20Lib.AxMSChart
    Friend WithEvents AxMSChart4 As AxMSChart20Lib.AxMSChart
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents AxMSChart5 As AxMSChart20Lib.AxMSChart
    Friend WithEvents Item_Rahmendaten As System.Windows.Forms.MenuItem
    Friend WithEvents TB_Splitter_2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TB_EnergEinsp As System.Windows.Forms.TextBox
    Friend WithEvents TB_Rahmendaten As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB_RestNtgsDauer As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB_InstKosten As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TB_NeueMiete As System.Windows.Forms.TextBox
    Friend WithEvents TB_GesKosten As System.Windows.Forms.TextBox
    Friend WithEvents TB_SowiKosten As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(LorraLia))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.Neu = New System.Windows.Forms.MenuItem
        Me.Oeffnen = New System.Windows.Forms.MenuItem
        Me.Speichern = New System.Windows.Forms.MenuItem
        Me.Schliessen = New System.Windows.Forms.MenuItem
        Me.Beenden = New System.Windows.Forms.MenuItem
        Me.Bearbeiten = New System.Windows.Forms.MenuItem
        Me.Item_Rahmendaten = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Info = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.TB_Neu = New System.Windows.Forms.ToolBarButton
        Me.TB_Splitter_1 = New System.Windows.Forms.ToolBarButton
        Me.TB_Oeffnen = New System.Windows.Forms.ToolBarButton
        Me.TB_Speichern = New System.Windows.Forms.ToolBarButton
        Me.TB_Splitter_2 = New System.Windows.Forms.ToolBarButton
        Me.TB_Rahmendaten = New System.Windows.Forms.ToolBarButton
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.GB_SanSpezDaten = New System.Windows.Forms.GroupBox
        Me.GB_Auswertung = New System.Windows.Forms.GroupBox
        Me.LB_Auswertung3 = New System.Windows.Forms.Label
        Me.LB_Auswertung2 = New System.Windows.Forms.Label
        Me.LB_Auswertung1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TB_EkZins = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TB_NachtrHerstKo = New System.Windows.Forms.TextBox
        Me.TB_MieteNachSan = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TB_erwLeerstand = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TB_RestNtgsDauer = New System.Windows.Forms.TextBox
        Me.TB_InstKosten = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TB_NeueMiete = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TB_SowiKosten = New System.Windows.Forms.TextBox
        Me.TB_GesKosten = New System.Windows.Forms.TextBox
        Me.TB_EnergEinsp = New System.Windows.Forms.TextBox
        Me.Domain_Bezeichnungen = New System.Windows.Forms.DomainUpDown
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TP_Tool1_1 = New System.Windows.Forms.TabPage
        Me.Chart_Tool1_1 = New AxMSChart20Lib.AxMSChart
        Me.TP_Tool1_2 = New System.Windows.Forms.TabPage
        Me.Chart_Tool1_2 = New AxMSChart20Lib.AxMSChart
        Me.TP_Tool2_1 = New System.Windows.Forms.TabPage
        Me.Chart_Tool2_1 = New AxMSChart20Lib.AxMSChart
        Me.TP_Tool3_1 = New System.Windows.Forms.TabPage
        Me.Chart_Tool3_1 = New AxMSChart20Lib.AxMSChart
        Me.GB_SanSpezDaten.SuspendLayout()
        Me.GB_Auswertung.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP_Tool1_1.SuspendLayout()
        CType(Me.Chart_Tool1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Tool1_2.SuspendLayout()
        CType(Me.Chart_Tool1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Tool2_1.SuspendLayout()
        CType(Me.Chart_Tool2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Tool3_1.SuspendLayout()
        CType(Me.Chart_Tool3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.Bearbeiten, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Neu, Me.Oeffnen, Me.Speichern, Me.Schliessen, Me.Beenden})
        Me.MenuItem1.Text = "&Datei"
        '
        'Neu
        '
        Me.Neu.Index = 0
        Me.Neu.Text = "&Neu"
        '
        'Oeffnen
        '
        Me.Oeffnen.Index = 1
        Me.Oeffnen.Text = "Ö&ffnen"
        '
        'Speichern
        '
        Me.Speichern.Index = 2
        Me.Speichern.Text = "&Speichern"
        '
        'Schliessen
        '
        Me.Schliessen.Index = 3
        Me.Schliessen.Text = "Sch&liessen"
        '
        'Beenden
        '
        Me.Beenden.Index = 4
        Me.Beenden.Text = "&Beenden"
        '
        'Bearbeiten
        '
        Me.Bearbeiten.Index = 1
        Me.Bearbeiten.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Item_Rahmendaten})
        Me.Bearbeiten.Text = "&Bearbeiten"
        '
        'Item_Rahmendaten
        '
        Me.Item_Rahmendaten.Index = 0
        Me.Item_Rahmendaten.Text = "&Rahmendaten"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Info})
        Me.MenuItem2.Text = "?"
        '
        'Info
        '
        Me.Info.Index = 0
        Me.Info.Text = "&Info"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 3
        Me.MenuItem3.Text = ""
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 4
        Me.MenuItem4.Text = ""
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolBar1
        '
        Me.ToolBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.TB_Neu, Me.TB_Splitter_1, Me.TB_Oeffnen, Me.TB_Speichern, Me.TB_Splitter_2, Me.TB_Rahmendaten})
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(792, 26)
        Me.ToolBar1.TabIndex = 2
        '
        'TB_Neu
        '
        Me.TB_Neu.ImageIndex = 0
        Me.TB_Neu.Tag = "neu"
        Me.TB_Neu.ToolTipText = "Neu"
        '
        'TB_Splitter_1
        '
        Me.TB_Splitter_1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'TB_Oeffnen
        '
        Me.TB_Oeffnen.ImageIndex = 1
        Me.TB_Oeffnen.Tag = "oeffnen"
        Me.TB_Oeffnen.ToolTipText = "Öffnen"
        '
        'TB_Speichern
        '
        Me.TB_Speichern.ImageIndex = 2
        Me.TB_Speichern.Tag = "speichern"
        Me.TB_Speichern.ToolTipText = "Speichern"
        '
        'TB_Splitter_2
        '
        Me.TB_Splitter_2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'TB_Rahmendaten
        '
        Me.TB_Rahmendaten.ImageIndex = 3
        Me.TB_Rahmendaten.Tag = "rahmendaten"
        Me.TB_Rahmendaten.ToolTipText = "Rahmendaten"
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 544)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(792, 22)
        Me.StatusBar1.TabIndex = 4
        Me.StatusBar1.Text = "StatusBar"
        '
        'GB_SanSpezDaten
        '
        Me.GB_SanSpezDaten.Controls.AddRange(New System.Windows.Forms.Control() {Me.GB_Auswertung, Me.Label12, Me.TB_EkZins, Me.Label13, Me.Label14, Me.TB_NachtrHerstKo, Me.TB_MieteNachSan, Me.Label15, Me.TB_erwLeerstand, Me.Label16, Me.Label17, Me.TB_RestNtgsDauer, Me.TB_InstKosten, Me.Label4, Me.TB_NeueMiete, Me.Label5, Me.Label6, Me.Label11, Me.TB_SowiKosten, Me.TB_GesKosten, Me.TB_EnergEinsp, Me.Domain_Bezeichnungen})
        Me.GB_SanSpezDaten.Dock = System.Windows.Forms.DockStyle.Left
        Me.GB_SanSpezDaten.Location = New System.Drawing.Point(0, 26)
        Me.GB_SanSpezDaten.Name = "GB_SanSpezDaten"
        Me.GB_SanSpezDaten.Size = New System.Drawing.Size(208, 518)
        Me.GB_SanSpezDaten.TabIndex = 29
        Me.GB_SanSpezDaten.TabStop = False
        '
        'GB_Auswertung
        '
        Me.GB_Auswertung.Controls.AddRange(New System.Windows.Forms.Control() {Me.LB_Auswertung3, Me.LB_Auswertung2, Me.LB_Auswertung1})
        Me.GB_Auswertung.Location = New System.Drawing.Point(20, 392)
        Me.GB_Auswertung.Name = "GB_Auswertung"
        Me.GB_Auswertung.Size = New System.Drawing.Size(168, 110)
        Me.GB_Auswertung.TabIndex = 40
        Me.GB_Auswertung.TabStop = False
        Me.GB_Auswertung.Text = "GroupBox1"
        '
        'LB_Auswertung3
        '
        Me.LB_Auswertung3.Location = New System.Drawing.Point(8, 84)
        Me.LB_Auswertung3.Name = "LB_Auswertung3"
        Me.LB_Auswertung3.Size = New System.Drawing.Size(144, 13)
        Me.LB_Auswertung3.TabIndex = 2
        Me.LB_Auswertung3.Text = "Label3"
        '
        'LB_Auswertung2
        '
        Me.LB_Auswertung2.Location = New System.Drawing.Point(8, 54)
        Me.LB_Auswertung2.Name = "LB_Auswertung2"
        Me.LB_Auswertung2.Size = New System.Drawing.Size(144, 13)
        Me.LB_Auswertung2.TabIndex = 1
        Me.LB_Auswertung2.Text = "Label2"
        '
        'LB_Auswertung1
        '
        Me.LB_Auswertung1.Location = New System.Drawing.Point(8, 24)
        Me.LB_Auswertung1.Name = "LB_Auswertung1"
        Me.LB_Auswertung1.Size = New System.Drawing.Size(152, 13)
        Me.LB_Auswertung1.TabIndex = 0
        Me.LB_Auswertung1.Text = "Label1"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(35, 364)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 13)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Eigenkap. Zins %"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_EkZins
        '
        Me.TB_EkZins.Location = New System.Drawing.Point(128, 360)
        Me.TB_EkZins.Name = "TB_EkZins"
        Me.TB_EkZins.Size = New System.Drawing.Size(72, 20)
        Me.TB_EkZins.TabIndex = 10
        Me.TB_EkZins.Tag = "ek_Zins"
        Me.TB_EkZins.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(29, 329)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 13)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "nachtr. HrstKost. €"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 294)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(124, 13)
        Me.Label14.TabIndex = 36
        Me.Label14.Tag = ""
        Me.Label14.Text = "Miete nach Sanier €/qm"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_NachtrHerstKo
        '
        Me.TB_NachtrHerstKo.Location = New System.Drawing.Point(128, 325)
        Me.TB_NachtrHerstKo.Name = "TB_NachtrHerstKo"
        Me.TB_NachtrHerstKo.Size = New System.Drawing.Size(72, 20)
        Me.TB_NachtrHerstKo.TabIndex = 9
        Me.TB_NachtrHerstKo.Tag = "nachtraegliche_Herstellungskosten"
        Me.TB_NachtrHerstKo.Text = ""
        '
        'TB_MieteNachSan
        '
        Me.TB_MieteNachSan.Location = New System.Drawing.Point(128, 290)
        Me.TB_MieteNachSan.Name = "TB_MieteNachSan"
        Me.TB_MieteNachSan.Size = New System.Drawing.Size(72, 20)
        Me.TB_MieteNachSan.TabIndex = 8
        Me.TB_MieteNachSan.Tag = "miete_nach_Sanierung"
        Me.TB_MieteNachSan.Text = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(35, 259)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 13)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "erw. Leerstand %"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_erwLeerstand
        '
        Me.TB_erwLeerstand.Location = New System.Drawing.Point(128, 255)
        Me.TB_erwLeerstand.Name = "TB_erwLeerstand"
        Me.TB_erwLeerstand.Size = New System.Drawing.Size(72, 20)
        Me.TB_erwLeerstand.TabIndex = 7
        Me.TB_erwLeerstand.Tag = "erwarteter_Leerstand"
        Me.TB_erwLeerstand.Text = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 224)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(119, 13)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Restnutzungsd (Jahre)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(34, 189)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 13)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Instandh.kosten €"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_RestNtgsDauer
        '
        Me.TB_RestNtgsDauer.Location = New System.Drawing.Point(128, 220)
        Me.TB_RestNtgsDauer.Name = "TB_RestNtgsDauer"
        Me.TB_RestNtgsDauer.Size = New System.Drawing.Size(72, 20)
        Me.TB_RestNtgsDauer.TabIndex = 6
        Me.TB_RestNtgsDauer.Tag = "restnutzungsDauer"
        Me.TB_RestNtgsDauer.Text = ""
        '
        'TB_InstKosten
        '
        Me.TB_InstKosten.Location = New System.Drawing.Point(128, 185)
        Me.TB_InstKosten.Name = "TB_InstKosten"
        Me.TB_InstKosten.Size = New System.Drawing.Size(72, 20)
        Me.TB_InstKosten.TabIndex = 5
        Me.TB_InstKosten.Tag = "instandHaltungsKosten"
        Me.TB_InstKosten.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 154)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "n. Miete Neuverm €/qm"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_NeueMiete
        '
        Me.TB_NeueMiete.Location = New System.Drawing.Point(128, 150)
        Me.TB_NeueMiete.Name = "TB_NeueMiete"
        Me.TB_NeueMiete.Size = New System.Drawing.Size(72, 20)
        Me.TB_NeueMiete.TabIndex = 4
        Me.TB_NeueMiete.Tag = "neueMieteproQmNeuvermietung"
        Me.TB_NeueMiete.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(37, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Sowiesokosten €"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(123, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Energ. Gesamtkosten €"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(-1, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Energieeinsp. kWh/qm/a"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_SowiKosten
        '
        Me.TB_SowiKosten.Location = New System.Drawing.Point(128, 115)
        Me.TB_SowiKosten.Name = "TB_SowiKosten"
        Me.TB_SowiKosten.Size = New System.Drawing.Size(72, 20)
        Me.TB_SowiKosten.TabIndex = 3
        Me.TB_SowiKosten.Tag = "sowiesoKosten"
        Me.TB_SowiKosten.Text = ""
        '
        'TB_GesKosten
        '
        Me.TB_GesKosten.Location = New System.Drawing.Point(128, 80)
        Me.TB_GesKosten.Name = "TB_GesKosten"
        Me.TB_GesKosten.Size = New System.Drawing.Size(72, 20)
        Me.TB_GesKosten.TabIndex = 2
        Me.TB_GesKosten.Tag = "gesamtKosten"
        Me.TB_GesKosten.Text = ""
        '
        'TB_EnergEinsp
        '
        Me.TB_EnergEinsp.Location = New System.Drawing.Point(128, 45)
        Me.TB_EnergEinsp.Name = "TB_EnergEinsp"
        Me.TB_EnergEinsp.Size = New System.Drawing.Size(72, 20)
        Me.TB_EnergEinsp.TabIndex = 1
        Me.TB_EnergEinsp.Tag = "energieEinsparung"
        Me.TB_EnergEinsp.Text = ""
        '
        'Domain_Bezeichnungen
        '
        Me.Domain_Bezeichnungen.Location = New System.Drawing.Point(8, 16)
        Me.Domain_Bezeichnungen.Name = "Domain_Bezeichnungen"
        Me.Domain_Bezeichnungen.Size = New System.Drawing.Size(192, 20)
        Me.Domain_Bezeichnungen.TabIndex = 29
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TP_Tool1_1, Me.TP_Tool1_2, Me.TP_Tool2_1, Me.TP_Tool3_1})
        Me.TabControl1.ItemSize = New System.Drawing.Size(42, 18)
        Me.TabControl1.Location = New System.Drawing.Point(205, 31)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = True
        Me.TabControl1.Size = New System.Drawing.Size(580, 513)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 30
        '
        'TP_Tool1_1
        '
        Me.TP_Tool1_1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart_Tool1_1})
        Me.TP_Tool1_1.Location = New System.Drawing.Point(4, 4)
        Me.TP_Tool1_1.Name = "TP_Tool1_1"
        Me.TP_Tool1_1.Size = New System.Drawing.Size(572, 487)
        Me.TP_Tool1_1.TabIndex = 3
        Me.TP_Tool1_1.Text = "Kosten eingesparte kWh"
        Me.TP_Tool1_1.Visible = False
        '
        'Chart_Tool1_1
        '
        Me.Chart_Tool1_1.ContainingControl = Me
        Me.Chart_Tool1_1.DataSource = Nothing
        Me.Chart_Tool1_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart_Tool1_1.Name = "Chart_Tool1_1"
        Me.Chart_Tool1_1.OcxState = CType(resources.GetObject("Chart_Tool1_1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Chart_Tool1_1.Size = New System.Drawing.Size(572, 487)
        Me.Chart_Tool1_1.TabIndex = 1
        '
        'TP_Tool1_2
        '
        Me.TP_Tool1_2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart_Tool1_2})
        Me.TP_Tool1_2.Location = New System.Drawing.Point(4, 4)
        Me.TP_Tool1_2.Name = "TP_Tool1_2"
        Me.TP_Tool1_2.Size = New System.Drawing.Size(572, 487)
        Me.TP_Tool1_2.TabIndex = 4
        Me.TP_Tool1_2.Text = "Annuitätischer Gewinn"
        Me.TP_Tool1_2.Visible = False
        '
        'Chart_Tool1_2
        '
        Me.Chart_Tool1_2.ContainingControl = Me
        Me.Chart_Tool1_2.DataSource = Nothing
        Me.Chart_Tool1_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart_Tool1_2.Name = "Chart_Tool1_2"
        Me.Chart_Tool1_2.OcxState = CType(resources.GetObject("Chart_Tool1_2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Chart_Tool1_2.Size = New System.Drawing.Size(572, 487)
        Me.Chart_Tool1_2.TabIndex = 1
        '
        'TP_Tool2_1
        '
        Me.TP_Tool2_1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart_Tool2_1})
        Me.TP_Tool2_1.Location = New System.Drawing.Point(4, 4)
        Me.TP_Tool2_1.Name = "TP_Tool2_1"
        Me.TP_Tool2_1.Size = New System.Drawing.Size(572, 487)
        Me.TP_Tool2_1.TabIndex = 5
        Me.TP_Tool2_1.Text = "Kapitalwerte §559"
        Me.TP_Tool2_1.Visible = False
        '
        'Chart_Tool2_1
        '
        Me.Chart_Tool2_1.ContainingControl = Me
        Me.Chart_Tool2_1.DataSource = Nothing
        Me.Chart_Tool2_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart_Tool2_1.Name = "Chart_Tool2_1"
        Me.Chart_Tool2_1.OcxState = CType(resources.GetObject("Chart_Tool2_1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Chart_Tool2_1.Size = New System.Drawing.Size(572, 487)
        Me.Chart_Tool2_1.TabIndex = 0
        '
        'TP_Tool3_1
        '
        Me.TP_Tool3_1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart_Tool3_1})
        Me.TP_Tool3_1.Location = New System.Drawing.Point(4, 4)
        Me.TP_Tool3_1.Name = "TP_Tool3_1"
        Me.TP_Tool3_1.Size = New System.Drawing.Size(572, 487)
        Me.TP_Tool3_1.TabIndex = 7
        Me.TP_Tool3_1.Text = "Kapitalwerte (CAV)"
        Me.TP_Tool3_1.Visible = False
        '
        'Chart_Tool3_1
        '
        Me.Chart_Tool3_1.ContainingControl = Me
        Me.Chart_Tool3_1.DataSource = Nothing
        Me.Chart_Tool3_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chart_Tool3_1.Name = "Chart_Tool3_1"
        Me.Chart_Tool3_1.OcxState = CType(resources.GetObject("Chart_Tool3_1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Chart_Tool3_1.Size = New System.Drawing.Size(572, 487)
        Me.Chart_Tool3_1.TabIndex = 1
        '
        'LorraLia
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1, Me.GB_SanSpezDaten, Me.StatusBar1, Me.ToolBar1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 600)
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "LorraLia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SELNEBEX Rating"
        Me.GB_SanSpezDaten.ResumeLayout(False)
        Me.GB_Auswertung.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TP_Tool1_1.ResumeLayout(False)
        CType(Me.Chart_Tool1_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Tool1_2.ResumeLayout(False)
        CType(Me.Chart_Tool1_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Tool2_1.ResumeLayout(False)
        CType(Me.Chart_Tool2_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Tool3_1.ResumeLayout(False)
        CType(Me.Chart_Tool3_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
