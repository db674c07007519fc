Partial Class Form_SpezDaten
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

    Friend WithEvents GB_SanSpezDaten As System.Windows.Forms.GroupBox
    Friend WithEvents GB_SanSpezDaten_4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TB_Name_4 As System.Windows.Forms.TextBox
    Friend WithEvents TB_EkZins_4 As System.Windows.Forms.TextBox
    Friend WithEvents TB_NachtrHerstKo_4 As System.Windows.Forms.TextBox
    Friend WithEvents TB_MieteNachSan_4 As System.Windows.Forms.TextBox
    Friend WithEvents TB_erwLeerstand_4 As System.Windows.Forms.TextBox
    Friend WithEvents TB_RestNtgsDauer_4 As System.Windows.Forms.TextBox
    Friend WithEvents TB_InstKosten_4 As System.Windows.Forms.TextBox
    Friend WithEvents TB_NeueMiete_4 As System.Windows.Forms.TextBox
    Friend WithEvents TB_SowiKosten_4 As System.Windows.Forms.TextBox
    Friend WithEvents TB_GesKosten_4 As System.Windows.Forms.TextBox
    Friend WithEvents TB_EnergEinsp_4 As System.Windows.Forms.TextBox
    Friend WithEvents GB_SanSpezDaten_3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TB_Name_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_EkZins_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_NachtrHerstKo_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_MieteNachSan_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_erwLeerstand_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_RestNtgsDauer_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_InstKosten_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_NeueMiete_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_SowiKosten_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_GesKosten_3 As System.Windows.Forms.TextBox
    Friend WithEvents TB_EnergEinsp_3 As System.Windows.Forms.TextBox
    Friend WithEvents GB_SanSpezDaten_2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TB_Name_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_EkZins_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_NachtrHerstKo_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_MieteNachSan_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_erwLeerstand_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_RestNtgsDauer_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_InstKosten_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_NeueMiete_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_SowiKosten_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_GesKosten_2 As System.Windows.Forms.TextBox
    Friend WithEvents TB_EnergEinsp_2 As System.Windows.Forms.TextBox
    Friend WithEvents GB_SanSpezDaten_1 As System.Windows.Forms.GroupBox
    Friend WithEvents TB_Name_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TB_EkZins_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TB_NachtrHerstKo_1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_MieteNachSan_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TB_erwLeerstand_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TB_RestNtgsDauer_1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_InstKosten_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TB_NeueMiete_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TB_SowiKosten_1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_GesKosten_1 As System.Windows.Forms.TextBox
    Friend WithEvents TB_EnergEinsp_1 As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Abbrechen As System.Windows.Forms.Button
    Friend WithEvents Btn_Fertig As System.Windows.Forms.Button
    Friend WithEvents Btn_Zurueck As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form_SpezDaten))
        Me.GB_SanSpezDaten = New System.Windows.Forms.GroupBox
        Me.GB_SanSpezDaten_4 = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.TB_Name_4 = New System.Windows.Forms.TextBox
        Me.TB_EkZins_4 = New System.Windows.Forms.TextBox
        Me.TB_NachtrHerstKo_4 = New System.Windows.Forms.TextBox
        Me.TB_MieteNachSan_4 = New System.Windows.Forms.TextBox
        Me.TB_erwLeerstand_4 = New System.Windows.Forms.TextBox
        Me.TB_RestNtgsDauer_4 = New System.Windows.Forms.TextBox
        Me.TB_InstKosten_4 = New System.Windows.Forms.TextBox
        Me.TB_NeueMiete_4 = New System.Windows.Forms.TextBox
        Me.TB_SowiKosten_4 = New System.Windows.Forms.TextBox
        Me.TB_GesKosten_4 = New System.Windows.Forms.TextBox
        Me.TB_EnergEinsp_4 = New System.Windows.Forms.TextBox
        Me.GB_SanSpezDaten_3 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TB_Name_3 = New System.Windows.Forms.TextBox
        Me.TB_EkZins_3 = New System.Windows.Forms.TextBox
        Me.TB_NachtrHerstKo_3 = New System.Windows.Forms.TextBox
        Me.TB_MieteNachSan_3 = New System.Windows.Forms.TextBox
        Me.TB_erwLeerstand_3 = New System.Windows.Forms.TextBox
        Me.TB_RestNtgsDauer_3 = New System.Windows.Forms.TextBox
        Me.TB_InstKosten_3 = New System.Windows.Forms.TextBox
        Me.TB_NeueMiete_3 = New System.Windows.Forms.TextBox
        Me.TB_SowiKosten_3 = New System.Windows.Forms.TextBox
        Me.TB_GesKosten_3 = New System.Windows.Forms.TextBox
        Me.TB_EnergEinsp_3 = New System.Windows.Forms.TextBox
        Me.GB_SanSpezDaten_2 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TB_Name_2 = New System.Windows.Forms.TextBox
        Me.TB_EkZins_2 = New System.Windows.Forms.TextBox
        Me.TB_NachtrHerstKo_2 = New System.Windows.Forms.TextBox
        Me.TB_MieteNachSan_2 = New System.Windows.Forms.TextBox
        Me.TB_erwLeerstand_2 = New System.Windows.Forms.TextBox
        Me.TB_RestNtgsDauer_2 = New System.Windows.Forms.TextBox
        Me.TB_InstKosten_2 = New System.Windows.Forms.TextBox
        Me.TB_NeueMiete_2 = New System.Windows.Forms.TextBox
        Me.TB_SowiKosten_2 = New System.Windows.Forms.TextBox
        Me.TB_GesKosten_2 = New System.Windows.Forms.TextBox
        Me.TB_EnergEinsp_2 = New System.Windows.Forms.TextBox
        Me.GB_SanSpezDaten_1 = New System.Windows.Forms.GroupBox
        Me.TB_Name_1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TB_EkZins_1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TB_NachtrHerstKo_1 = New System.Windows.Forms.TextBox
        Me.TB_MieteNachSan_1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TB_erwLeerstand_1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TB_RestNtgsDauer_1 = New System.Windows.Forms.TextBox
        Me.TB_InstKosten_1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TB_NeueMiete_1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TB_SowiKosten_1 = New System.Windows.Forms.TextBox
        Me.TB_GesKosten_1 = New System.Windows.Forms.TextBox
        Me.TB_EnergEinsp_1 = New System.Windows.Forms.TextBox
        Me.Btn_Abbrechen = New System.Windows.Forms.Button
        Me.Btn_Fertig = New System.Windows.Forms.Button
        Me.Btn_Zurueck = New System.Windows.Forms.Button
        Me.GB_SanSpezDaten.SuspendLayout()
        Me.GB_SanSpezDaten_4.SuspendLayout()
        Me.GB_SanSpezDaten_3.SuspendLayout()
        Me.GB_SanSpezDaten_2.SuspendLayout()
        Me.GB_SanSpezDaten_1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB_SanSpezDaten
        '
        Me.GB_SanSpezDaten.Controls.AddRange(New System.Windows.Forms.Control() {Me.GB_SanSpezDaten_4, Me.GB_SanSpezDaten_3, Me.GB_SanSpezDaten_2, Me.GB_SanSpezDaten_1})
        Me.GB_SanSpezDaten.Location = New System.Drawing.Point(8, 8)
        Me.GB_SanSpezDaten.Name = "GB_SanSpezDaten"
        Me.GB_SanSpezDaten.Size = New System.Drawing.Size(424, 432)
        Me.GB_SanSpezDaten.TabIndex = 19
        Me.GB_SanSpezDaten.TabStop = False
        Me.GB_SanSpezDaten.Text = "Sanierungsspezifische Daten"
        '
        'GB_SanSpezDaten_4
        '
        Me.GB_SanSpezDaten_4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Label39, Me.Label40, Me.TB_Name_4, Me.TB_EkZins_4, Me.TB_NachtrHerstKo_4, Me.TB_MieteNachSan_4, Me.TB_erwLeerstand_4, Me.TB_RestNtgsDauer_4, Me.TB_InstKosten_4, Me.TB_NeueMiete_4, Me.TB_SowiKosten_4, Me.TB_GesKosten_4, Me.TB_EnergEinsp_4})
        Me.GB_SanSpezDaten_4.Enabled = False
        Me.GB_SanSpezDaten_4.Location = New System.Drawing.Point(638, 20)
        Me.GB_SanSpezDaten_4.Name = "GB_SanSpezDaten_4"
        Me.GB_SanSpezDaten_4.Size = New System.Drawing.Size(200, 392)
        Me.GB_SanSpezDaten_4.TabIndex = 33
        Me.GB_SanSpezDaten_4.TabStop = False
        Me.GB_SanSpezDaten_4.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(36, 364)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(92, 13)
        Me.Label31.TabIndex = 69
        Me.Label31.Text = "Eigenkap. Zins %"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(24, 329)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 13)
        Me.Label32.TabIndex = 68
        Me.Label32.Text = "nachtr. HerstKost. €"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 294)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(124, 13)
        Me.Label33.TabIndex = 67
        Me.Label33.Tag = ""
        Me.Label33.Text = "Miete nach Sanier €/qm"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(36, 259)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(92, 13)
        Me.Label34.TabIndex = 66
        Me.Label34.Text = "erw. Leerstand %"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(9, 224)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(119, 13)
        Me.Label35.TabIndex = 65
        Me.Label35.Text = "Restnutzungsd (Jahre)"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(35, 189)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(93, 13)
        Me.Label36.TabIndex = 64
        Me.Label36.Text = "Instandh.kosten €"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 154)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(122, 13)
        Me.Label37.TabIndex = 63
        Me.Label37.Text = "n. Miete Neuverm €/qm"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(38, 119)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(90, 13)
        Me.Label38.TabIndex = 62
        Me.Label38.Text = "Sowiesokosten €"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(5, 84)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(123, 13)
        Me.Label39.TabIndex = 61
        Me.Label39.Text = "Energ. Gesamtkosten €"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(0, 49)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(128, 13)
        Me.Label40.TabIndex = 60
        Me.Label40.Text = "Energieeinsp. kWh/qm/a"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Name_4
        '
        Me.TB_Name_4.Location = New System.Drawing.Point(8, 16)
        Me.TB_Name_4.Name = "TB_Name_4"
        Me.TB_Name_4.Size = New System.Drawing.Size(184, 20)
        Me.TB_Name_4.TabIndex = 1
        Me.TB_Name_4.Text = ""
        '
        'TB_EkZins_4
        '
        Me.TB_EkZins_4.Enabled = False
        Me.TB_EkZins_4.Location = New System.Drawing.Point(128, 360)
        Me.TB_EkZins_4.Name = "TB_EkZins_4"
        Me.TB_EkZins_4.Size = New System.Drawing.Size(65, 20)
        Me.TB_EkZins_4.TabIndex = 11
        Me.TB_EkZins_4.Text = "5,5"
        '
        'TB_NachtrHerstKo_4
        '
        Me.TB_NachtrHerstKo_4.Enabled = False
        Me.TB_NachtrHerstKo_4.Location = New System.Drawing.Point(128, 325)
        Me.TB_NachtrHerstKo_4.Name = "TB_NachtrHerstKo_4"
        Me.TB_NachtrHerstKo_4.Size = New System.Drawing.Size(65, 20)
        Me.TB_NachtrHerstKo_4.TabIndex = 10
        Me.TB_NachtrHerstKo_4.Tag = "nullErlaubt"
        Me.TB_NachtrHerstKo_4.Text = "0"
        '
        'TB_MieteNachSan_4
        '
        Me.TB_MieteNachSan_4.Enabled = False
        Me.TB_MieteNachSan_4.Location = New System.Drawing.Point(128, 290)
        Me.TB_MieteNachSan_4.Name = "TB_MieteNachSan_4"
        Me.TB_MieteNachSan_4.Size = New System.Drawing.Size(65, 20)
        Me.TB_MieteNachSan_4.TabIndex = 9
        Me.TB_MieteNachSan_4.Text = "5,2"
        '
        'TB_erwLeerstand_4
        '
        Me.TB_erwLeerstand_4.Enabled = False
        Me.TB_erwLeerstand_4.Location = New System.Drawing.Point(128, 255)
        Me.TB_erwLeerstand_4.Name = "TB_erwLeerstand_4"
        Me.TB_erwLeerstand_4.Size = New System.Drawing.Size(65, 20)
        Me.TB_erwLeerstand_4.TabIndex = 8
        Me.TB_erwLeerstand_4.Text = "3"
        '
        'TB_RestNtgsDauer_4
        '
        Me.TB_RestNtgsDauer_4.Enabled = False
        Me.TB_RestNtgsDauer_4.Location = New System.Drawing.Point(128, 220)
        Me.TB_RestNtgsDauer_4.Name = "TB_RestNtgsDauer_4"
        Me.TB_RestNtgsDauer_4.Size = New System.Drawing.Size(65, 20)
        Me.TB_RestNtgsDauer_4.TabIndex = 7
        Me.TB_RestNtgsDauer_4.Tag = "mindestens1"
        Me.TB_RestNtgsDauer_4.Text = "50"
        '
        'TB_InstKosten_4
        '
        Me.TB_InstKosten_4.Enabled = False
        Me.TB_InstKosten_4.Location = New System.Drawing.Point(128, 185)
        Me.TB_InstKosten_4.Name = "TB_InstKosten_4"
        Me.TB_InstKosten_4.Size = New System.Drawing.Size(65, 20)
        Me.TB_InstKosten_4.TabIndex = 6
        Me.TB_InstKosten_4.Text = "5595"
        '
        'TB_NeueMiete_4
        '
        Me.TB_NeueMiete_4.Enabled = False
        Me.TB_NeueMiete_4.Location = New System.Drawing.Point(128, 150)
        Me.TB_NeueMiete_4.Name = "TB_NeueMiete_4"
        Me.TB_NeueMiete_4.Size = New System.Drawing.Size(65, 20)
        Me.TB_NeueMiete_4.TabIndex = 5
        Me.TB_NeueMiete_4.Text = "5,2"
        '
        'TB_SowiKosten_4
        '
        Me.TB_SowiKosten_4.Enabled = False
        Me.TB_SowiKosten_4.Location = New System.Drawing.Point(128, 115)
        Me.TB_SowiKosten_4.Name = "TB_SowiKosten_4"
        Me.TB_SowiKosten_4.Size = New System.Drawing.Size(65, 20)
        Me.TB_SowiKosten_4.TabIndex = 4
        Me.TB_SowiKosten_4.Text = "58511"
        '
        'TB_GesKosten_4
        '
        Me.TB_GesKosten_4.Enabled = False
        Me.TB_GesKosten_4.Location = New System.Drawing.Point(128, 80)
        Me.TB_GesKosten_4.Name = "TB_GesKosten_4"
        Me.TB_GesKosten_4.Size = New System.Drawing.Size(65, 20)
        Me.TB_GesKosten_4.TabIndex = 3
        Me.TB_GesKosten_4.Text = "267275"
        '
        'TB_EnergEinsp_4
        '
        Me.TB_EnergEinsp_4.Enabled = False
        Me.TB_EnergEinsp_4.Location = New System.Drawing.Point(128, 45)
        Me.TB_EnergEinsp_4.Name = "TB_EnergEinsp_4"
        Me.TB_EnergEinsp_4.Size = New System.Drawing.Size(65, 20)
        Me.TB_EnergEinsp_4.TabIndex = 2
        Me.TB_EnergEinsp_4.Text = "261,9"
        '
        'GB_SanSpezDaten_3
        '
        Me.GB_SanSpezDaten_3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.TB_Name_3, Me.TB_EkZins_3, Me.TB_NachtrHerstKo_3, Me.TB_MieteNachSan_3, Me.TB_erwLeerstand_3, Me.TB_RestNtgsDauer_3, Me.TB_InstKosten_3, Me.TB_NeueMiete_3, Me.TB_SowiKosten_3, Me.TB_GesKosten_3, Me.TB_EnergEinsp_3})
        Me.GB_SanSpezDaten_3.Enabled = False
        Me.GB_SanSpezDaten_3.Location = New System.Drawing.Point(428, 20)
        Me.GB_SanSpezDaten_3.Name = "GB_SanSpezDaten_3"
        Me.GB_SanSpezDaten_3.Size = New System.Drawing.Size(200, 392)
        Me.GB_SanSpezDaten_3.TabIndex = 32
        Me.GB_SanSpezDaten_3.TabStop = False
        Me.GB_SanSpezDaten_3.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(36, 364)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(92, 13)
        Me.Label21.TabIndex = 59
        Me.Label21.Text = "Eigenkap. Zins %"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(24, 329)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(104, 13)
        Me.Label22.TabIndex = 58
        Me.Label22.Text = "nachtr. HerstKost. €"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(4, 294)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(124, 13)
        Me.Label23.TabIndex = 57
        Me.Label23.Tag = ""
        Me.Label23.Text = "Miete nach Sanier €/qm"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(36, 259)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(92, 13)
        Me.Label24.TabIndex = 56
        Me.Label24.Text = "erw. Leerstand %"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(9, 224)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(119, 13)
        Me.Label25.TabIndex = 55
        Me.Label25.Text = "Restnutzungsd (Jahre)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(35, 189)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(93, 13)
        Me.Label26.TabIndex = 54
        Me.Label26.Text = "Instandh.kosten €"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 154)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(122, 13)
        Me.Label27.TabIndex = 53
        Me.Label27.Text = "n. Miete Neuverm €/qm"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(38, 119)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 13)
        Me.Label28.TabIndex = 52
        Me.Label28.Text = "Sowiesokosten €"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(5, 84)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(123, 13)
        Me.Label29.TabIndex = 51
        Me.Label29.Text = "Energ. Gesamtkosten €"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(0, 49)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(128, 13)
        Me.Label30.TabIndex = 50
        Me.Label30.Text = "Energieeinsp. kWh/qm/a"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Name_3
        '
        Me.TB_Name_3.Location = New System.Drawing.Point(8, 16)
        Me.TB_Name_3.Name = "TB_Name_3"
        Me.TB_Name_3.Size = New System.Drawing.Size(184, 20)
        Me.TB_Name_3.TabIndex = 1
        Me.TB_Name_3.Text = ""
        '
        'TB_EkZins_3
        '
        Me.TB_EkZins_3.Enabled = False
        Me.TB_EkZins_3.Location = New System.Drawing.Point(128, 360)
        Me.TB_EkZins_3.Name = "TB_EkZins_3"
        Me.TB_EkZins_3.Size = New System.Drawing.Size(65, 20)
        Me.TB_EkZins_3.TabIndex = 11
        Me.TB_EkZins_3.Text = "6"
        '
        'TB_NachtrHerstKo_3
        '
        Me.TB_NachtrHerstKo_3.Enabled = False
        Me.TB_NachtrHerstKo_3.Location = New System.Drawing.Point(128, 325)
        Me.TB_NachtrHerstKo_3.Name = "TB_NachtrHerstKo_3"
        Me.TB_NachtrHerstKo_3.Size = New System.Drawing.Size(65, 20)
        Me.TB_NachtrHerstKo_3.TabIndex = 10
        Me.TB_NachtrHerstKo_3.Tag = "nullErlaubt"
        Me.TB_NachtrHerstKo_3.Text = "0"
        '
        'TB_MieteNachSan_3
        '
        Me.TB_MieteNachSan_3.Enabled = False
        Me.TB_MieteNachSan_3.Location = New System.Drawing.Point(128, 290)
        Me.TB_MieteNachSan_3.Name = "TB_MieteNachSan_3"
        Me.TB_MieteNachSan_3.Size = New System.Drawing.Size(65, 20)
        Me.TB_MieteNachSan_3.TabIndex = 9
        Me.TB_MieteNachSan_3.Text = "5,0"
        '
        'TB_erwLeerstand_3
        '
        Me.TB_erwLeerstand_3.Enabled = False
        Me.TB_erwLeerstand_3.Location = New System.Drawing.Point(128, 255)
        Me.TB_erwLeerstand_3.Name = "TB_erwLeerstand_3"
        Me.TB_erwLeerstand_3.Size = New System.Drawing.Size(65, 20)
        Me.TB_erwLeerstand_3.TabIndex = 8
        Me.TB_erwLeerstand_3.Text = "3"
        '
        'TB_RestNtgsDauer_3
        '
        Me.TB_RestNtgsDauer_3.Enabled = False
        Me.TB_RestNtgsDauer_3.Location = New System.Drawing.Point(128, 220)
        Me.TB_RestNtgsDauer_3.Name = "TB_RestNtgsDauer_3"
        Me.TB_RestNtgsDauer_3.Size = New System.Drawing.Size(65, 20)
        Me.TB_RestNtgsDauer_3.TabIndex = 7
        Me.TB_RestNtgsDauer_3.Tag = "mindestens1"
        Me.TB_RestNtgsDauer_3.Text = "50"
        '
        'TB_InstKosten_3
        '
        Me.TB_InstKosten_3.Enabled = False
        Me.TB_InstKosten_3.Location = New System.Drawing.Point(128, 185)
        Me.TB_InstKosten_3.Name = "TB_InstKosten_3"
        Me.TB_InstKosten_3.Size = New System.Drawing.Size(65, 20)
        Me.TB_InstKosten_3.TabIndex = 6
        Me.TB_InstKosten_3.Text = "5595"
        '
        'TB_NeueMiete_3
        '
        Me.TB_NeueMiete_3.Enabled = False
        Me.TB_NeueMiete_3.Location = New System.Drawing.Point(128, 150)
        Me.TB_NeueMiete_3.Name = "TB_NeueMiete_3"
        Me.TB_NeueMiete_3.Size = New System.Drawing.Size(65, 20)
        Me.TB_NeueMiete_3.TabIndex = 5
        Me.TB_NeueMiete_3.Text = "5"
        '
        'TB_SowiKosten_3
        '
        Me.TB_SowiKosten_3.Enabled = False
        Me.TB_SowiKosten_3.Location = New System.Drawing.Point(128, 115)
        Me.TB_SowiKosten_3.Name = "TB_SowiKosten_3"
        Me.TB_SowiKosten_3.Size = New System.Drawing.Size(65, 20)
        Me.TB_SowiKosten_3.TabIndex = 4
        Me.TB_SowiKosten_3.Text = "58511"
        '
        'TB_GesKosten_3
        '
        Me.TB_GesKosten_3.Enabled = False
        Me.TB_GesKosten_3.Location = New System.Drawing.Point(128, 80)
        Me.TB_GesKosten_3.Name = "TB_GesKosten_3"
        Me.TB_GesKosten_3.Size = New System.Drawing.Size(65, 20)
        Me.TB_GesKosten_3.TabIndex = 3
        Me.TB_GesKosten_3.Text = "193004"
        '
        'TB_EnergEinsp_3
        '
        Me.TB_EnergEinsp_3.Enabled = False
        Me.TB_EnergEinsp_3.Location = New System.Drawing.Point(128, 45)
        Me.TB_EnergEinsp_3.Name = "TB_EnergEinsp_3"
        Me.TB_EnergEinsp_3.Size = New System.Drawing.Size(65, 20)
        Me.TB_EnergEinsp_3.TabIndex = 2
        Me.TB_EnergEinsp_3.Text = "245,4"
        '
        'GB_SanSpezDaten_2
        '
        Me.GB_SanSpezDaten_2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label9, Me.Label10, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.TB_Name_2, Me.TB_EkZins_2, Me.TB_NachtrHerstKo_2, Me.TB_MieteNachSan_2, Me.TB_erwLeerstand_2, Me.TB_RestNtgsDauer_2, Me.TB_InstKosten_2, Me.TB_NeueMiete_2, Me.TB_SowiKosten_2, Me.TB_GesKosten_2, Me.TB_EnergEinsp_2})
        Me.GB_SanSpezDaten_2.Location = New System.Drawing.Point(218, 20)
        Me.GB_SanSpezDaten_2.Name = "GB_SanSpezDaten_2"
        Me.GB_SanSpezDaten_2.Size = New System.Drawing.Size(200, 392)
        Me.GB_SanSpezDaten_2.TabIndex = 31
        Me.GB_SanSpezDaten_2.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(36, 364)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 13)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Eigenkap. Zins %"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(24, 329)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 13)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "nachtr. HerstKost. €"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 294)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(124, 13)
        Me.Label13.TabIndex = 47
        Me.Label13.Tag = ""
        Me.Label13.Text = "Miete nach Sanier €/qm"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(36, 259)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 13)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "erw. Leerstand %"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(9, 224)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(119, 13)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Restnutzungsd (Jahre)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(35, 189)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(93, 13)
        Me.Label16.TabIndex = 44
        Me.Label16.Text = "Instandh.kosten €"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 154)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(122, 13)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "n. Miete Neuverm €/qm"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(38, 119)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(90, 13)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "Sowiesokosten €"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(5, 84)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(123, 13)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "Energ. Gesamtkosten €"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(0, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(128, 13)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "Energieeinsp. kWh/qm/a"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_Name_2
        '
        Me.TB_Name_2.Location = New System.Drawing.Point(8, 16)
        Me.TB_Name_2.Name = "TB_Name_2"
        Me.TB_Name_2.Size = New System.Drawing.Size(184, 20)
        Me.TB_Name_2.TabIndex = 1
        Me.TB_Name_2.Text = ""
        '
        'TB_EkZins_2
        '
        Me.TB_EkZins_2.Enabled = False
        Me.TB_EkZins_2.Location = New System.Drawing.Point(128, 360)
        Me.TB_EkZins_2.Name = "TB_EkZins_2"
        Me.TB_EkZins_2.Size = New System.Drawing.Size(65, 20)
        Me.TB_EkZins_2.TabIndex = 11
        Me.TB_EkZins_2.Text = "7"
        '
        'TB_NachtrHerstKo_2
        '
        Me.TB_NachtrHerstKo_2.Enabled = False
        Me.TB_NachtrHerstKo_2.Location = New System.Drawing.Point(128, 325)
        Me.TB_NachtrHerstKo_2.Name = "TB_NachtrHerstKo_2"
        Me.TB_NachtrHerstKo_2.Size = New System.Drawing.Size(65, 20)
        Me.TB_NachtrHerstKo_2.TabIndex = 10
        Me.TB_NachtrHerstKo_2.Tag = "nullErlaubt"
        Me.TB_NachtrHerstKo_2.Text = "0"
        '
        'TB_MieteNachSan_2
        '
        Me.TB_MieteNachSan_2.Enabled = False
        Me.TB_MieteNachSan_2.Location = New System.Drawing.Point(128, 290)
        Me.TB_MieteNachSan_2.Name = "TB_MieteNachSan_2"
        Me.TB_MieteNachSan_2.Size = New System.Drawing.Size(65, 20)
        Me.TB_MieteNachSan_2.TabIndex = 9
        Me.TB_MieteNachSan_2.Text = "4,8"
        '
        'TB_erwLeerstand_2
        '
        Me.TB_erwLeerstand_2.Enabled = False
        Me.TB_erwLeerstand_2.Location = New System.Drawing.Point(128, 255)
        Me.TB_erwLeerstand_2.Name = "TB_erwLeerstand_2"
        Me.TB_erwLeerstand_2.Size = New System.Drawing.Size(65, 20)
        Me.TB_erwLeerstand_2.TabIndex = 8
        Me.TB_erwLeerstand_2.Text = "5"
        '
        'TB_RestNtgsDauer_2
        '
        Me.TB_RestNtgsDauer_2.Enabled = False
        Me.TB_RestNtgsDauer_2.Location = New System.Drawing.Point(128, 220)
        Me.TB_RestNtgsDauer_2.Name = "TB_RestNtgsDauer_2"
        Me.TB_RestNtgsDauer_2.Size = New System.Drawing.Size(65, 20)
        Me.TB_RestNtgsDauer_2.TabIndex = 7
        Me.TB_RestNtgsDauer_2.Tag = "mindestens1"
        Me.TB_RestNtgsDauer_2.Text = "40"
        '
        'TB_InstKosten_2
        '
        Me.TB_InstKosten_2.Enabled = False
        Me.TB_InstKosten_2.Location = New System.Drawing.Point(128, 185)
        Me.TB_InstKosten_2.Name = "TB_InstKosten_2"
        Me.TB_InstKosten_2.Size = New System.Drawing.Size(65, 20)
        Me.TB_InstKosten_2.TabIndex = 6
        Me.TB_InstKosten_2.Text = "6500"
        '
        'TB_NeueMiete_2
        '
        Me.TB_NeueMiete_2.Enabled = False
        Me.TB_NeueMiete_2.Location = New System.Drawing.Point(128, 150)
        Me.TB_NeueMiete_2.Name = "TB_NeueMiete_2"
        Me.TB_NeueMiete_2.Size = New System.Drawing.Size(65, 20)
        Me.TB_NeueMiete_2.TabIndex = 5
        Me.TB_NeueMiete_2.Text = "4,8"
        '
        'TB_SowiKosten_2
        '
        Me.TB_SowiKosten_2.Enabled = False
        Me.TB_SowiKosten_2.Location = New System.Drawing.Point(128, 115)
        Me.TB_SowiKosten_2.Name = "TB_SowiKosten_2"
        Me.TB_SowiKosten_2.Size = New System.Drawing.Size(65, 20)
        Me.TB_SowiKosten_2.TabIndex = 4
        Me.TB_SowiKosten_2.Text = "58511"
        '
        'TB_GesKosten_2
        '
        Me.TB_GesKosten_2.Enabled = False
        Me.TB_GesKosten_2.Location = New System.Drawing.Point(128, 80)
        Me.TB_GesKosten_2.Name = "TB_GesKosten_2"
        Me.TB_GesKosten_2.Size = New System.Drawing.Size(65, 20)
        Me.TB_GesKosten_2.TabIndex = 3
        Me.TB_GesKosten_2.Text = "134979"
        '
        'TB_EnergEinsp_2
        '
        Me.TB_EnergEinsp_2.Enabled = False
        Me.TB_EnergEinsp_2.Location = New System.Drawing.Point(128, 45)
        Me.TB_EnergEinsp_2.Name = "TB_EnergEinsp_2"
        Me.TB_EnergEinsp_2.Size = New System.Drawing.Size(65, 20)
        Me.TB_EnergEinsp_2.TabIndex = 2
        Me.TB_EnergEinsp_2.Text = "217,5"
        '
        'GB_SanSpezDaten_1
        '
        Me.GB_SanSpezDaten_1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TB_Name_1, Me.Label12, Me.TB_EkZins_1, Me.Label1, Me.Label2, Me.TB_NachtrHerstKo_1, Me.TB_MieteNachSan_1, Me.Label3, Me.TB_erwLeerstand_1, Me.Label4, Me.Label5, Me.TB_RestNtgsDauer_1, Me.TB_InstKosten_1, Me.Label6, Me.TB_NeueMiete_1, Me.Label7, Me.Label8, Me.Label11, Me.TB_SowiKosten_1, Me.TB_GesKosten_1, Me.TB_EnergEinsp_1})
        Me.GB_SanSpezDaten_1.Location = New System.Drawing.Point(8, 20)
        Me.GB_SanSpezDaten_1.Name = "GB_SanSpezDaten_1"
        Me.GB_SanSpezDaten_1.Size = New System.Drawing.Size(200, 392)
        Me.GB_SanSpezDaten_1.TabIndex = 30
        Me.GB_SanSpezDaten_1.TabStop = False
        '
        'TB_Name_1
        '
        Me.TB_Name_1.Location = New System.Drawing.Point(8, 16)
        Me.TB_Name_1.Name = "TB_Name_1"
        Me.TB_Name_1.Size = New System.Drawing.Size(184, 20)
        Me.TB_Name_1.TabIndex = 1
        Me.TB_Name_1.Text = "Variante EINS"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(36, 364)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 13)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Eigenkap. Zins %"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_EkZins_1
        '
        Me.TB_EkZins_1.Location = New System.Drawing.Point(128, 360)
        Me.TB_EkZins_1.Name = "TB_EkZins_1"
        Me.TB_EkZins_1.Size = New System.Drawing.Size(65, 20)
        Me.TB_EkZins_1.TabIndex = 11
        Me.TB_EkZins_1.Text = "8"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 329)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "nachtr. HerstKost. €"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 294)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Tag = ""
        Me.Label2.Text = "Miete nach Sanier €/qm"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_NachtrHerstKo_1
        '
        Me.TB_NachtrHerstKo_1.Location = New System.Drawing.Point(128, 325)
        Me.TB_NachtrHerstKo_1.Name = "TB_NachtrHerstKo_1"
        Me.TB_NachtrHerstKo_1.Size = New System.Drawing.Size(65, 20)
        Me.TB_NachtrHerstKo_1.TabIndex = 10
        Me.TB_NachtrHerstKo_1.Tag = "nullErlaubt"
        Me.TB_NachtrHerstKo_1.Text = "0"
        '
        'TB_MieteNachSan_1
        '
        Me.TB_MieteNachSan_1.Location = New System.Drawing.Point(128, 290)
        Me.TB_MieteNachSan_1.Name = "TB_MieteNachSan_1"
        Me.TB_MieteNachSan_1.Size = New System.Drawing.Size(65, 20)
        Me.TB_MieteNachSan_1.TabIndex = 9
        Me.TB_MieteNachSan_1.Text = "4,8"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 259)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "erw. Leerstand %"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_erwLeerstand_1
        '
        Me.TB_erwLeerstand_1.Location = New System.Drawing.Point(128, 255)
        Me.TB_erwLeerstand_1.Name = "TB_erwLeerstand_1"
        Me.TB_erwLeerstand_1.Size = New System.Drawing.Size(65, 20)
        Me.TB_erwLeerstand_1.TabIndex = 8
        Me.TB_erwLeerstand_1.Text = "8"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 13)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Restnutzungsd (Jahre)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(35, 189)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Instandh.kosten €"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_RestNtgsDauer_1
        '
        Me.TB_RestNtgsDauer_1.Location = New System.Drawing.Point(128, 220)
        Me.TB_RestNtgsDauer_1.Name = "TB_RestNtgsDauer_1"
        Me.TB_RestNtgsDauer_1.Size = New System.Drawing.Size(65, 20)
        Me.TB_RestNtgsDauer_1.TabIndex = 7
        Me.TB_RestNtgsDauer_1.Tag = "mindestens1"
        Me.TB_RestNtgsDauer_1.Text = "25"
        '
        'TB_InstKosten_1
        '
        Me.TB_InstKosten_1.Location = New System.Drawing.Point(128, 185)
        Me.TB_InstKosten_1.Name = "TB_InstKosten_1"
        Me.TB_InstKosten_1.Size = New System.Drawing.Size(65, 20)
        Me.TB_InstKosten_1.TabIndex = 6
        Me.TB_InstKosten_1.Text = "7730"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 154)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 13)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "n. Miete Neuverm €/qm"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_NeueMiete_1
        '
        Me.TB_NeueMiete_1.Location = New System.Drawing.Point(128, 150)
        Me.TB_NeueMiete_1.Name = "TB_NeueMiete_1"
        Me.TB_NeueMiete_1.Size = New System.Drawing.Size(65, 20)
        Me.TB_NeueMiete_1.TabIndex = 5
        Me.TB_NeueMiete_1.Text = "4,8"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(38, 119)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Sowiesokosten €"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 84)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(123, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Energ. Gesamtkosten €"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(0, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Energieeinsp. kWh/qm/a"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TB_SowiKosten_1
        '
        Me.TB_SowiKosten_1.Location = New System.Drawing.Point(128, 115)
        Me.TB_SowiKosten_1.Name = "TB_SowiKosten_1"
        Me.TB_SowiKosten_1.Size = New System.Drawing.Size(65, 20)
        Me.TB_SowiKosten_1.TabIndex = 4
        Me.TB_SowiKosten_1.Text = "30131"
        '
        'TB_GesKosten_1
        '
        Me.TB_GesKosten_1.Location = New System.Drawing.Point(128, 80)
        Me.TB_GesKosten_1.Name = "TB_GesKosten_1"
        Me.TB_GesKosten_1.Size = New System.Drawing.Size(65, 20)
        Me.TB_GesKosten_1.TabIndex = 3
        Me.TB_GesKosten_1.Text = "49924"
        '
        'TB_EnergEinsp_1
        '
        Me.TB_EnergEinsp_1.Location = New System.Drawing.Point(128, 45)
        Me.TB_EnergEinsp_1.Name = "TB_EnergEinsp_1"
        Me.TB_EnergEinsp_1.Size = New System.Drawing.Size(65, 20)
        Me.TB_EnergEinsp_1.TabIndex = 2
        Me.TB_EnergEinsp_1.Text = "63,9"
        '
        'Btn_Abbrechen
        '
        Me.Btn_Abbrechen.Location = New System.Drawing.Point(170, 464)
        Me.Btn_Abbrechen.Name = "Btn_Abbrechen"
        Me.Btn_Abbrechen.Size = New System.Drawing.Size(104, 40)
        Me.Btn_Abbrechen.TabIndex = 27
        Me.Btn_Abbrechen.Text = "Abbrechen"
        '
        'Btn_Fertig
        '
        Me.Btn_Fertig.Location = New System.Drawing.Point(290, 464)
        Me.Btn_Fertig.Name = "Btn_Fertig"
        Me.Btn_Fertig.Size = New System.Drawing.Size(104, 40)
        Me.Btn_Fertig.TabIndex = 26
        Me.Btn_Fertig.Text = "Fertig"
        '
        'Btn_Zurueck
        '
        Me.Btn_Zurueck.Location = New System.Drawing.Point(50, 464)
        Me.Btn_Zurueck.Name = "Btn_Zurueck"
        Me.Btn_Zurueck.Size = New System.Drawing.Size(104, 40)
        Me.Btn_Zurueck.TabIndex = 28
        Me.Btn_Zurueck.Text = "<- Zurück"
        '
        'Form_SpezDaten
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(440, 525)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Btn_Zurueck, Me.Btn_Abbrechen, Me.Btn_Fertig, Me.GB_SanSpezDaten})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_SpezDaten"
        Me.Text = "SELNEBEX Rating - Spezielle Daten"
        Me.GB_SanSpezDaten.ResumeLayout(False)
        Me.GB_SanSpezDaten_4.ResumeLayout(False)
        Me.GB_SanSpezDaten_3.ResumeLayout(False)
        Me.GB_SanSpezDaten_2.ResumeLayout(False)
        Me.GB_SanSpezDaten_1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
