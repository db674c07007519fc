Partial Class Form_Allgemeine_Daten
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    'Das Formular überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Btn_Weiter As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Btn_Fertig As System.Windows.Forms.Button
    Friend WithEvents TB_BetrZeitRaum As System.Windows.Forms.TextBox
    Friend WithEvents TB_EnergPrHeute As System.Windows.Forms.TextBox
    Friend WithEvents TB_InflationNom As System.Windows.Forms.TextBox
    Friend WithEvents TB_TeuerMieteNom As System.Windows.Forms.TextBox
    Friend WithEvents TB_TeuerungEnergNom As System.Windows.Forms.TextBox
    Friend WithEvents TB_KalkZins As System.Windows.Forms.TextBox
    Friend WithEvents TB_RefVerbrauch As System.Windows.Forms.TextBox
    Friend WithEvents TB_WohnFl As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Abbrechen As System.Windows.Forms.Button
    Friend WithEvents TB_OrtUeblVerglMiet As System.Windows.Forms.TextBox
    Friend WithEvents TB_Steuersatz As System.Windows.Forms.TextBox
    Friend WithEvents TB_alteMietePrQm As System.Windows.Forms.TextBox
    Friend WithEvents TB_Afa As System.Windows.Forms.TextBox
    Friend WithEvents TB_TeuerungInstVerwReal As System.Windows.Forms.TextBox
    Friend WithEvents TB_zusSanKost As System.Windows.Forms.TextBox
    Friend WithEvents TB_FKZins As System.Windows.Forms.TextBox
    Friend WithEvents TB_TeuerMietReal As System.Windows.Forms.TextBox
    Friend WithEvents TB_VerwKosten As System.Windows.Forms.TextBox
    Friend WithEvents TB_EkAnteil As System.Windows.Forms.TextBox

    'Hinweis: Für den Windows Form-Designer ist die folgende Prozedur erforderlich
    'Sie kann mit dem Windows Form-Designer modifiziert werden.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form_Allgemeine_Daten))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TB_BetrZeitRaum = New System.Windows.Forms.TextBox
        Me.TB_EnergPrHeute = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TB_InflationNom = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TB_TeuerungEnergNom = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TB_KalkZins = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TB_RefVerbrauch = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TB_WohnFl = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TB_OrtUeblVerglMiet = New System.Windows.Forms.TextBox
        Me.TB_Steuersatz = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TB_alteMietePrQm = New System.Windows.Forms.TextBox
        Me.TB_TeuerMieteNom = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TB_TeuerungInstVerwReal = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TB_zusSanKost = New System.Windows.Forms.TextBox
        Me.TB_FKZins = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TB_VerwKosten = New System.Windows.Forms.TextBox
        Me.TB_EkAnteil = New System.Windows.Forms.TextBox
        Me.TB_TeuerMietReal = New System.Windows.Forms.TextBox
        Me.TB_Afa = New System.Windows.Forms.TextBox
        Me.Btn_Abbrechen = New System.Windows.Forms.Button
        Me.Btn_Fertig = New System.Windows.Forms.Button
        Me.Btn_Weiter = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(85, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Betrachtungszeitraum (Jahre)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_BetrZeitRaum
        '
        Me.TB_BetrZeitRaum.Location = New System.Drawing.Point(20, 20)
        Me.TB_BetrZeitRaum.Name = "TB_BetrZeitRaum"
        Me.TB_BetrZeitRaum.Size = New System.Drawing.Size(48, 20)
        Me.TB_BetrZeitRaum.TabIndex = 1
        Me.TB_BetrZeitRaum.Tag = "mindestens1"
        Me.TB_BetrZeitRaum.Text = "25"
        Me.TB_BetrZeitRaum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_EnergPrHeute
        '
        Me.TB_EnergPrHeute.Location = New System.Drawing.Point(20, 50)
        Me.TB_EnergPrHeute.Name = "TB_EnergPrHeute"
        Me.TB_EnergPrHeute.Size = New System.Drawing.Size(48, 20)
        Me.TB_EnergPrHeute.TabIndex = 3
        Me.TB_EnergPrHeute.Text = "0,04"
        Me.TB_EnergPrHeute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(85, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Energiepreis heute €/kWh"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_InflationNom
        '
        Me.TB_InflationNom.Location = New System.Drawing.Point(20, 80)
        Me.TB_InflationNom.Name = "TB_InflationNom"
        Me.TB_InflationNom.Size = New System.Drawing.Size(48, 20)
        Me.TB_InflationNom.TabIndex = 5
        Me.TB_InflationNom.Text = "2,0"
        Me.TB_InflationNom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(85, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Inflation %  (nominal)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_TeuerungEnergNom
        '
        Me.TB_TeuerungEnergNom.Location = New System.Drawing.Point(20, 110)
        Me.TB_TeuerungEnergNom.Name = "TB_TeuerungEnergNom"
        Me.TB_TeuerungEnergNom.Size = New System.Drawing.Size(48, 20)
        Me.TB_TeuerungEnergNom.TabIndex = 7
        Me.TB_TeuerungEnergNom.Text = "2,0"
        Me.TB_TeuerungEnergNom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(85, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(163, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Teuerung Energie %  (nominal)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_KalkZins
        '
        Me.TB_KalkZins.Location = New System.Drawing.Point(20, 140)
        Me.TB_KalkZins.Name = "TB_KalkZins"
        Me.TB_KalkZins.Size = New System.Drawing.Size(48, 20)
        Me.TB_KalkZins.TabIndex = 9
        Me.TB_KalkZins.Text = "6,0"
        Me.TB_KalkZins.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(85, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(163, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Kalkulationszins % (nominal)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_RefVerbrauch
        '
        Me.TB_RefVerbrauch.Location = New System.Drawing.Point(20, 170)
        Me.TB_RefVerbrauch.Name = "TB_RefVerbrauch"
        Me.TB_RefVerbrauch.Size = New System.Drawing.Size(48, 20)
        Me.TB_RefVerbrauch.TabIndex = 11
        Me.TB_RefVerbrauch.Text = "29,1"
        Me.TB_RefVerbrauch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(85, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(259, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Referenzverbrauch Referenzfall Altbau MFH I/m²a"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_WohnFl
        '
        Me.TB_WohnFl.Location = New System.Drawing.Point(20, 200)
        Me.TB_WohnFl.Name = "TB_WohnFl"
        Me.TB_WohnFl.Size = New System.Drawing.Size(48, 20)
        Me.TB_WohnFl.TabIndex = 13
        Me.TB_WohnFl.Text = "691"
        Me.TB_WohnFl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(85, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Wohnfläche m²"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label6, Me.Label3, Me.Label4, Me.TB_InflationNom, Me.Label5, Me.Label7, Me.TB_WohnFl, Me.TB_BetrZeitRaum, Me.Label2, Me.TB_EnergPrHeute, Me.TB_KalkZins, Me.TB_TeuerungEnergNom, Me.TB_RefVerbrauch})
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 240)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "allgemeine Daten - Tool I"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label8, Me.Label10, Me.Label11, Me.TB_OrtUeblVerglMiet, Me.TB_Steuersatz, Me.Label14, Me.TB_alteMietePrQm, Me.TB_TeuerMieteNom})
        Me.GroupBox2.Location = New System.Drawing.Point(16, 280)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 152)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "zus. allgemeine Daten - Tool II"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(85, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 24)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Steuersatz %"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(85, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(171, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "ortsübliche Vergeichsmiete €/qm"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(85, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(163, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Teuerung Miete % (nominal)"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_OrtUeblVerglMiet
        '
        Me.TB_OrtUeblVerglMiet.Location = New System.Drawing.Point(20, 80)
        Me.TB_OrtUeblVerglMiet.Name = "TB_OrtUeblVerglMiet"
        Me.TB_OrtUeblVerglMiet.Size = New System.Drawing.Size(48, 20)
        Me.TB_OrtUeblVerglMiet.TabIndex = 5
        Me.TB_OrtUeblVerglMiet.Text = "4,5"
        Me.TB_OrtUeblVerglMiet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_Steuersatz
        '
        Me.TB_Steuersatz.Location = New System.Drawing.Point(20, 20)
        Me.TB_Steuersatz.Name = "TB_Steuersatz"
        Me.TB_Steuersatz.Size = New System.Drawing.Size(48, 20)
        Me.TB_Steuersatz.TabIndex = 1
        Me.TB_Steuersatz.Text = "25"
        Me.TB_Steuersatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(85, 52)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(147, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "alte Miete €/qm"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_alteMietePrQm
        '
        Me.TB_alteMietePrQm.Location = New System.Drawing.Point(20, 50)
        Me.TB_alteMietePrQm.Name = "TB_alteMietePrQm"
        Me.TB_alteMietePrQm.Size = New System.Drawing.Size(48, 20)
        Me.TB_alteMietePrQm.TabIndex = 3
        Me.TB_alteMietePrQm.Text = "4,5"
        Me.TB_alteMietePrQm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_TeuerMieteNom
        '
        Me.TB_TeuerMieteNom.Location = New System.Drawing.Point(20, 110)
        Me.TB_TeuerMieteNom.Name = "TB_TeuerMieteNom"
        Me.TB_TeuerMieteNom.Size = New System.Drawing.Size(48, 20)
        Me.TB_TeuerMieteNom.TabIndex = 7
        Me.TB_TeuerMieteNom.Text = "3,0"
        Me.TB_TeuerMieteNom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label9, Me.Label12, Me.Label13, Me.Label15, Me.TB_TeuerungInstVerwReal, Me.Label16, Me.Label17, Me.TB_zusSanKost, Me.TB_FKZins, Me.Label18, Me.TB_VerwKosten, Me.TB_EkAnteil, Me.TB_TeuerMietReal, Me.TB_Afa})
        Me.GroupBox3.Location = New System.Drawing.Point(408, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(392, 240)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "allgemeine Daten - Tool III"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(85, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(114, 24)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Fremdkapitalzins %"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(85, 174)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Afa %"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(85, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(299, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Teuerung Instandhaltungs-/ Verwaltungskostenen % (real)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(85, 114)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(145, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Teuerung Mieten % (real)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_TeuerungInstVerwReal
        '
        Me.TB_TeuerungInstVerwReal.Location = New System.Drawing.Point(20, 80)
        Me.TB_TeuerungInstVerwReal.Name = "TB_TeuerungInstVerwReal"
        Me.TB_TeuerungInstVerwReal.Size = New System.Drawing.Size(48, 20)
        Me.TB_TeuerungInstVerwReal.TabIndex = 5
        Me.TB_TeuerungInstVerwReal.Text = "3,0"
        Me.TB_TeuerungInstVerwReal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(85, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(136, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Eigenkapitalanteil %"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(85, 204)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(275, 13)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "zus. Sanierungskosten €  (Küche, Bad, Eingang, etc) "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_zusSanKost
        '
        Me.TB_zusSanKost.Location = New System.Drawing.Point(20, 200)
        Me.TB_zusSanKost.Name = "TB_zusSanKost"
        Me.TB_zusSanKost.Size = New System.Drawing.Size(48, 20)
        Me.TB_zusSanKost.TabIndex = 13
        Me.TB_zusSanKost.Tag = "mindestens0"
        Me.TB_zusSanKost.Text = "233344"
        Me.TB_zusSanKost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_FKZins
        '
        Me.TB_FKZins.Location = New System.Drawing.Point(20, 20)
        Me.TB_FKZins.Name = "TB_FKZins"
        Me.TB_FKZins.Size = New System.Drawing.Size(48, 20)
        Me.TB_FKZins.TabIndex = 1
        Me.TB_FKZins.Text = "5,5"
        Me.TB_FKZins.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(85, 52)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(134, 16)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Verwaltungskosten €/a"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TB_VerwKosten
        '
        Me.TB_VerwKosten.Location = New System.Drawing.Point(20, 50)
        Me.TB_VerwKosten.Name = "TB_VerwKosten"
        Me.TB_VerwKosten.Size = New System.Drawing.Size(48, 20)
        Me.TB_VerwKosten.TabIndex = 3
        Me.TB_VerwKosten.Text = "2940"
        Me.TB_VerwKosten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_EkAnteil
        '
        Me.TB_EkAnteil.Location = New System.Drawing.Point(20, 140)
        Me.TB_EkAnteil.Name = "TB_EkAnteil"
        Me.TB_EkAnteil.Size = New System.Drawing.Size(48, 20)
        Me.TB_EkAnteil.TabIndex = 9
        Me.TB_EkAnteil.Text = "25"
        Me.TB_EkAnteil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_TeuerMietReal
        '
        Me.TB_TeuerMietReal.Location = New System.Drawing.Point(20, 110)
        Me.TB_TeuerMietReal.Name = "TB_TeuerMietReal"
        Me.TB_TeuerMietReal.Size = New System.Drawing.Size(48, 20)
        Me.TB_TeuerMietReal.TabIndex = 7
        Me.TB_TeuerMietReal.Text = "1,0"
        Me.TB_TeuerMietReal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TB_Afa
        '
        Me.TB_Afa.Location = New System.Drawing.Point(20, 170)
        Me.TB_Afa.Name = "TB_Afa"
        Me.TB_Afa.Size = New System.Drawing.Size(48, 20)
        Me.TB_Afa.TabIndex = 11
        Me.TB_Afa.Text = "2"
        Me.TB_Afa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_Abbrechen
        '
        Me.Btn_Abbrechen.Location = New System.Drawing.Point(576, 376)
        Me.Btn_Abbrechen.Name = "Btn_Abbrechen"
        Me.Btn_Abbrechen.Size = New System.Drawing.Size(104, 40)
        Me.Btn_Abbrechen.TabIndex = 23
        Me.Btn_Abbrechen.Text = "Abbrechen"
        '
        'Btn_Fertig
        '
        Me.Btn_Fertig.Location = New System.Drawing.Point(696, 376)
        Me.Btn_Fertig.Name = "Btn_Fertig"
        Me.Btn_Fertig.Size = New System.Drawing.Size(104, 40)
        Me.Btn_Fertig.TabIndex = 21
        Me.Btn_Fertig.Text = "Fertig"
        Me.Btn_Fertig.Visible = False
        '
        'Btn_Weiter
        '
        Me.Btn_Weiter.Location = New System.Drawing.Point(696, 376)
        Me.Btn_Weiter.Name = "Btn_Weiter"
        Me.Btn_Weiter.Size = New System.Drawing.Size(104, 40)
        Me.Btn_Weiter.TabIndex = 22
        Me.Btn_Weiter.Text = "Weiter ->"
        '
        'Form_Allgemeine_Daten
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(816, 446)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Btn_Weiter, Me.Btn_Fertig, Me.Btn_Abbrechen, Me.GroupBox3, Me.GroupBox2, Me.GroupBox1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Allgemeine_Daten"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SELNEBEX Rating - Allgemeine Daten"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
