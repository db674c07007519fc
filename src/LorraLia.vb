' Main window of a rating program that compares up to four variants, each evaluated by three
' tools. Neu shows the general-data dialog modally. If a rating is created, it stores that
' dialog's values in a shared Rahmendaten, derives real rates and present values into a shared
' BerechneteRahmendaten, and builds four Variante objects from the variant form's text boxes.
' Other code reads these through the shared get functions, and getAnzahlVarianten bounds every
' loop over getVariante. When a value box for the variant named in the selector is validated, only
' that variant is recalculated, and then the charts and the evaluation box for the selected tab
' are redrawn.
Option Explicit On 
Imports System
Imports System.ComponentModel

Public Class LorraLia

    ''' <summary>
    ''' Neu disposes this instance and creates a new one, so each new rating starts from an empty
    ''' variant form; any reference kept elsewhere goes stale.
    ''' </summary>
    Public Shared myForm_SpezDaten As New Form_SpezDaten 'Formular zum bearbeiten der Spez. Daten
    ''' <summary>
    ''' One instance serves every rating and every edit of the general data, so its text boxes keep
    ''' their last values between dialogs.
    ''' </summary>
    Public Shared myFormAllgemeine_Daten As New Form_Allgemeine_Daten 'Formular zum bearbeiten der Allgemeinen Daten
    'Klassen
    Private Shared myRahmendaten As New Rahmendaten 'Klasse zum Hinzuf. der Rahmendaten
    ''' <summary>
    ''' Holds only values derived from myRahmendaten, so it is valid only after
    ''' setBerechneteRahmendaten has run following the latest setRahmendaten.
    ''' </summary>
    Private Shared myBerechneteRahmendaten As New BerechneteRahmendaten 'Klasse zum Hinzuf. der berechneten Rahmendaten
    'Weitere Variablen
    Public Shared ratingErstellen As Boolean 'gibt an ob ein Rating erstellt werden soll
    ''' <summary>
    ''' Upper bound for every loop over the variants and for getVariante. Neu sets it to 1 before
    ''' the dialog and restores the earlier count if no rating is created.
    ''' </summary>
    Public Shared myAnzahlVarianten As Integer 'Variante um die Anzahl der Varianten aufzuzeichnen
    'Variabel für alle
    Public Shared variante1 As Variante
    Public Shared variante2 As Variante
    Public Shared variante3 As Variante
    Public Shared variante4 As Variante

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for its dialogs and message loop.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New LorraLia)
    End Sub

#Region "Konstruktor"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region "Private Subs / Funktions"


#Region "Standartverhalten der Controls"

    ''' <summary>
    ''' The tab control and the variant group stay hidden until Neu has built a rating. The empty
    ''' Catch swallows any exception here, so the window still opens.
    ''' </summary>
    Private Sub LorraLia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GB_SanSpezDaten.Visible = False
            TabControl1.Visible = False
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Disposing the form that Application.Run was started with ends the message loop, and with it
    ''' Main. This happens without a closing event.
    ''' </summary>
    Private Sub Item_Beenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Beenden.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the value boxes from the stored variant whose name matches the selector text, then
    ''' refreshes the evaluation box.
    ''' </summary>
    Private Sub Domain_Bezeichnungen_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Domain_Bezeichnungen.SelectedItemChanged
        Dim bezeichnung As String = Domain_Bezeichnungen.Text
        Dim index As Integer
        Dim i As Integer
        ' The loop does not stop at the first match, so with duplicate names the last one wins.
        ' For example, if variants 1 and 3 are both named "A", index becomes 3, while
        ' getAngezeigteVariante would return variant 1.
        For i = 1 To getAnzahlVarianten()
            If getVariante(i).getBezeichnung() = bezeichnung Then
                index = i
            End If
        Next
        ' Text that names no variant, as while typing, leaves the boxes as they are.
        If index = 0 Then Exit Sub
        ' ToString formats with the current culture, which is the same culture that CDbl uses to
        ' parse these boxes again later.
        TB_EnergEinsp.Text = getVariante(index).getEnergieEinsparung.ToString
        TB_GesKosten.Text = getVariante(index).getGesamtKosten.ToString
        TB_SowiKosten.Text = getVariante(index).getSowiesoKosten.ToString
        TB_NeueMiete.Text = getVariante(index).getNeueMietPrQmNeuV.ToString
        TB_InstKosten.Text = getVariante(index).getInstandHaltungsKosten.ToString
        TB_RestNtgsDauer.Text = getVariante(index).getRestnutzungsDauer.ToString
        ' Percent values are stored as fractions and shown as percent. For example, a stored 0.25
        ' is shown as "25".
        TB_erwLeerstand.Text = (getVariante(index).getErwLeerstand * 100).ToString
        TB_MieteNachSan.Text = getVariante(index).getMieteNachSan.ToString
        TB_NachtrHerstKo.Text = getVariante(index).getNachtrHerstKost.ToString
        TB_EkZins.Text = (getVariante(index).getEkZins * 100).ToString
        'Update Auswertung
        GB_AuswertungUpdaten()
    End Sub

#End Region

#Region "Menüs und Buttons"

    ''' <summary>
    ''' Starts a new rating: asks for the general data, then builds the variants and shows the tabs.
    ''' A cancelled dialog leaves the current rating untouched apart from the recreated variant
    ''' form.
    ''' </summary>
    Private Sub Item_Neu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Neu.Click
        'Hier das neue Rating und die Startdaten laden

        'Variable ob ein Rating erstellt wird
        ratingErstellen = False
        ' Resets the count to 1. The count is the upper bound for every loop over getVariante. The
        ' shown rating's count is kept for the case that no new rating is created.
        Dim bisherigeAnzahl As Integer = getAnzahlVarianten()
        setAnzahlVarianten(1)
        myForm_SpezDaten.Dispose()
        myForm_SpezDaten = New Form_SpezDaten
        'Rahmendaten einlesen
        myFormAllgemeine_Daten.ShowDialog()

        'Wen Rating erstellt wird, die Varianten initialisieren
        If ratingErstellen = True Then
            ' setBerechneteRahmendaten reads what setRahmendaten has just stored, so these two
            ' calls must stay in this order.
            setRahmendaten()
            setBerechneteRahmendaten()

            ' Each variant reads its own set of boxes on the variant form, marked by the suffix _1
            ' to _4. CDbl throws on text that is not a number, so all four sets must hold numbers,
            ' even for variants beyond the count. This constructor takes EkZins before
            ' NachtrHerstKo and MieteNachSan, which is a different order from the one
            ' Variante.neueAuswertung uses.
            variante1 = New Variante(myForm_SpezDaten.TB_Name_1.Text, CDbl(myForm_SpezDaten.TB_EnergEinsp_1.Text), CDbl(myForm_SpezDaten.TB_GesKosten_1.Text), CDbl(myForm_SpezDaten.TB_SowiKosten_1.Text), CDbl(myForm_SpezDaten.TB_NeueMiete_1.Text), CDbl(myForm_SpezDaten.TB_InstKosten_1.Text), CDbl(myForm_SpezDaten.TB_RestNtgsDauer_1.Text), CDbl(myForm_SpezDaten.TB_erwLeerstand_1.Text) / 100, CDbl(myForm_SpezDaten.TB_EkZins_1.Text) / 100, CDbl(myForm_SpezDaten.TB_NachtrHerstKo_1.Text), CDbl(myForm_SpezDaten.TB_MieteNachSan_1.Text))
            variante2 = New Variante(myForm_SpezDaten.TB_Name_2.Text, CDbl(myForm_SpezDaten.TB_EnergEinsp_2.Text), CDbl(myForm_SpezDaten.TB_GesKosten_2.Text), CDbl(myForm_SpezDaten.TB_SowiKosten_2.Text), CDbl(myForm_SpezDaten.TB_NeueMiete_2.Text), CDbl(myForm_SpezDaten.TB_InstKosten_2.Text), CDbl(myForm_SpezDaten.TB_RestNtgsDauer_2.Text), CDbl(myForm_SpezDaten.TB_erwLeerstand_2.Text) / 100, CDbl(myForm_SpezDaten.TB_EkZins_2.Text) / 100, CDbl(myForm_SpezDaten.TB_NachtrHerstKo_2.Text), CDbl(myForm_SpezDaten.TB_MieteNachSan_2.Text))
            variante3 = New Variante(myForm_SpezDaten.TB_Name_3.Text, CDbl(myForm_SpezDaten.TB_EnergEinsp_3.Text), CDbl(myForm_SpezDaten.TB_GesKosten_3.Text), CDbl(myForm_SpezDaten.TB_SowiKosten_3.Text), CDbl(myForm_SpezDaten.TB_NeueMiete_3.Text), CDbl(myForm_SpezDaten.TB_InstKosten_3.Text), CDbl(myForm_SpezDaten.TB_RestNtgsDauer_3.Text), CDbl(myForm_SpezDaten.TB_erwLeerstand_3.Text) / 100, CDbl(myForm_SpezDaten.TB_EkZins_3.Text) / 100, CDbl(myForm_SpezDaten.TB_NachtrHerstKo_3.Text), CDbl(myForm_SpezDaten.TB_MieteNachSan_3.Text))
            variante4 = New Variante(myForm_SpezDaten.TB_Name_4.Text, CDbl(myForm_SpezDaten.TB_EnergEinsp_4.Text), CDbl(myForm_SpezDaten.TB_GesKosten_4.Text), CDbl(myForm_SpezDaten.TB_SowiKosten_4.Text), CDbl(myForm_SpezDaten.TB_NeueMiete_4.Text), CDbl(myForm_SpezDaten.TB_InstKosten_4.Text), CDbl(myForm_SpezDaten.TB_RestNtgsDauer_4.Text), CDbl(myForm_SpezDaten.TB_erwLeerstand_4.Text) / 100, CDbl(myForm_SpezDaten.TB_EkZins_4.Text) / 100, CDbl(myForm_SpezDaten.TB_NachtrHerstKo_4.Text), CDbl(myForm_SpezDaten.TB_MieteNachSan_4.Text))


            ' Mono's DomainUpDown keeps its selected index through Items.Clear, so the selection is
            ' dropped here, while it still points at an existing item. A cancelled Neu keeps it.
            Domain_Bezeichnungen.SelectedIndex = -1
            'erst jetzt werden die TB's gefühlt wenn schon Werte vorhanden sind.
            textBoxen_fuellen()
            ' Runs after the selector has been filled, because ChartsNeuZeichnen labels its rows
            ' with each variant's name.
            chartControl()
            ' Showing the tab control raises VisibleChanged, which sets the status text and fills
            ' the evaluation box. Setting SelectedIndex to 0 then forces the Tool 1 tab.
            TabControl1.Visible = True
            TabControl1.SelectedIndex = 0
            GB_SanSpezDaten.Visible = True
        Else
            setAnzahlVarianten(bisherigeAnzahl)
        End If

    End Sub

    ''' <summary>
    ''' Gives the Tool 1 charts one data column and the Tool 2 and Tool 3 charts two. The row count
    ''' of 4 set here is replaced at once by ChartsNeuZeichnen with the actual number of variants.
    ''' </summary>
    Private Sub chartControl()
        With Chart_Tool1_1
            .ColumnCount = 1
            .RowCount = 4
        End With
        With Chart_Tool1_2
            .ColumnCount = 1
            .RowCount = 4
        End With
        With Chart_Tool2_1
            .ColumnCount = 2
            .RowCount = 4
        End With
        With Chart_Tool3_1
            .ColumnCount = 2
            .RowCount = 4
        End With

        ChartsNeuZeichnen()


    End Sub

    ''' <summary>
    ''' Redraws all four charts with one row per variant. Each cell is chosen with Column and Row
    ''' before its Data is written, and Refresh is called once per chart after all cells are set.
    ''' </summary>
    Private Sub ChartsNeuZeichnen()
        Dim i As Integer
        Dim spalte As Integer
        With Chart_Tool1_1
            ' Setting the row count again on every redraw means rows beyond the current number of
            ' variants disappear.
            .RowCount = getAnzahlVarianten()
            For i = 1 To getAnzahlVarianten()
                .Column = 1
                .Row = i
                .RowLabel = getVariante(i).getBezeichnung
                ' Any exception while reading or converting a variant's result puts 0 in that cell
                ' instead of stopping the whole redraw.
                Try
                    .Data = CStr(getVariante(i).getTool_I().getAuswertungEinzelnd(1))
                Catch
                    .Data = "0"
                End Try
            Next
            .Refresh()
        End With
        With Chart_Tool1_2
            .RowCount = getAnzahlVarianten()
            For i = 1 To getAnzahlVarianten()
                .Column = 1
                .Row = i
                .RowLabel = getVariante(i).getBezeichnung
                Try
                    .Data = CStr(getVariante(i).getTool_I().getAuswertungEinzelnd(2))
                Catch
                    .Data = "0"
                End Try
            Next
            .Refresh()
        End With
        With Chart_Tool2_1
            .RowCount = getAnzahlVarianten()
            ' Column spalte shows result number spalte. For example, variant 2's Tool II result 2
            ' goes to row 2, column 2.
            For spalte = 1 To 2
                For i = 1 To getAnzahlVarianten()
                    .Column = spalte
                    .Row = i
                    .RowLabel = getVariante(i).getBezeichnung
                    Try
                        .Data = CStr(getVariante(i).getTool_II().getAuswertungEinzelnd(spalte))
                    Catch
                        .Data = "0"
                    End Try
                Next
            Next
            .Refresh()
        End With
        With Chart_Tool3_1
            .RowCount = getAnzahlVarianten()
            For spalte = 1 To 2
                For i = 1 To getAnzahlVarianten()
                    .Column = spalte
                    .Row = i
                    .RowLabel = getVariante(i).getBezeichnung
                    Try
                        .Data = CStr(getVariante(i).getTool_III().getAuswertungEinzelnd(spalte))
                    Catch
                        .Data = "0"
                    End Try
                Next
            Next
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Lists the variant names in the selector and puts the raw text of the variant form's first
    ''' set into the value boxes. Items(0) is read without a check, so at least one variant is
    ''' required.
    ''' </summary>
    Private Sub textBoxen_fuellen()

        'Textboxen für die Variante vorbelegen
        Domain_Bezeichnungen.Items.Clear()
        Dim i As Integer
        For i = 1 To getAnzahlVarianten()
            Domain_Bezeichnungen.Items.Add(getVariante(i).getBezeichnung())
        Next
        'Comboboxwert auf den 1 setzen, ansonsten entsteht ein Fehler!!!!!!!!!
        Domain_Bezeichnungen.Text = CStr(Domain_Bezeichnungen.Items(0))
        Domain_Bezeichnungen.SelectedItem = Domain_Bezeichnungen.Items(0)

        'Eingabefeld 1
        TB_EnergEinsp.Text = myForm_SpezDaten.TB_EnergEinsp_1.Text
        TB_GesKosten.Text = myForm_SpezDaten.TB_GesKosten_1.Text
        TB_SowiKosten.Text = myForm_SpezDaten.TB_SowiKosten_1.Text
        TB_NeueMiete.Text = myForm_SpezDaten.TB_NeueMiete_1.Text
        TB_InstKosten.Text = myForm_SpezDaten.TB_InstKosten_1.Text
        TB_RestNtgsDauer.Text = myForm_SpezDaten.TB_RestNtgsDauer_1.Text
        TB_erwLeerstand.Text = myForm_SpezDaten.TB_erwLeerstand_1.Text
        TB_MieteNachSan.Text = myForm_SpezDaten.TB_MieteNachSan_1.Text
        TB_NachtrHerstKo.Text = myForm_SpezDaten.TB_NachtrHerstKo_1.Text
        TB_EkZins.Text = myForm_SpezDaten.TB_EkZins_1.Text

    End Sub

#End Region

#Region "Rahmendaten"

    ''' <summary>
    ''' Returns the shared object itself, so changes a caller makes to it are seen by every other
    ''' reader.
    ''' </summary>
    Public Shared Function getRahmendaten() As Rahmendaten
        Return myRahmendaten
    End Function

    ''' <summary>
    ''' Copies the general-data dialog into myRahmendaten. Every percent entry is divided by 100;
    ''' for example, an inflation of "2" is stored as 0.02. CInt and CDbl throw on text that is not
    ''' a number. CInt also rounds the period to a whole number.
    ''' </summary>
    Private Sub setRahmendaten()
        With myRahmendaten
            .Betrachtungszeitraum = CInt(myFormAllgemeine_Daten.TB_BetrZeitRaum.Text)
            .EnergiepreisHeute = CDbl(myFormAllgemeine_Daten.TB_EnergPrHeute.Text)
            .InflationNominal = CDbl(myFormAllgemeine_Daten.TB_InflationNom.Text) / 100
            .TeuerungEnergieNominal = CDbl(myFormAllgemeine_Daten.TB_TeuerungEnergNom.Text) / 100
            .KalkulationszinsNominal = CDbl(myFormAllgemeine_Daten.TB_KalkZins.Text) / 100
            .Referenzverbrauch = CDbl(myFormAllgemeine_Daten.TB_RefVerbrauch.Text)
            .Wohnflaeche = CDbl(myFormAllgemeine_Daten.TB_WohnFl.Text)
            .Steuersatz = CDbl(myFormAllgemeine_Daten.TB_Steuersatz.Text) / 100
            .alteMiete = CDbl(myFormAllgemeine_Daten.TB_alteMietePrQm.Text)
            .Vergleichmiete = CDbl(myFormAllgemeine_Daten.TB_OrtUeblVerglMiet.Text)
            .TeuerungMietenNominal = CDbl(myFormAllgemeine_Daten.TB_TeuerMieteNom.Text) / 100
            .FremdkapitalZins = CDbl(myFormAllgemeine_Daten.TB_FKZins.Text) / 100
            .Verwaltungskosten = CDbl(myFormAllgemeine_Daten.TB_VerwKosten.Text)
            .TeuerungInstUndVerwaltung = CDbl(myFormAllgemeine_Daten.TB_TeuerungInstVerwReal.Text) / 100
            .TeuerungMietenReal = CDbl(myFormAllgemeine_Daten.TB_TeuerMietReal.Text) / 100
            .EigenkapitalAnteil = CDbl(myFormAllgemeine_Daten.TB_EkAnteil.Text) / 100
            .AFA = CDbl(myFormAllgemeine_Daten.TB_Afa.Text) / 100
            .ZusSanKosten = CDbl(myFormAllgemeine_Daten.TB_zusSanKost.Text)

            ' These two values are fixed here and never taken from the dialog.
            .Altschulden = 0
            .UmrechnungsFaktor = 10

        End With
    End Sub

    ''' <summary>
    ''' Derives the real rates from the nominal ones. Each line reads a value set on an earlier line
    ''' of this block, so the order of the lines matters.
    ''' </summary>
    Public Sub setBerechneteRahmendaten()
        With myBerechneteRahmendaten
            .CO2Faktor = 2.3400000000000003
            ' The real energy price increase is a plain difference. For example, 5 percent nominal
            ' energy increase and 2 percent inflation give 0.03.
            .TeurungEnergie_Real = myRahmendaten.TeuerungEnergieNominal - myRahmendaten.InflationNominal
            ' Converts the nominal rate to a real rate by dividing growth factors. For example, 6
            ' percent nominal and 2 percent inflation give 1.06 / 1.02 - 1, which is about 0.0392.
            .KalkulationsZins_Real = (1 + myRahmendaten.KalkulationszinsNominal) / (1 + myRahmendaten.InflationNominal) - 1
            ' This is the annuity factor r / (1 - (1 + r)^-n). With r = 0.0392 and n = 20,
            ' (1.0392)^-20 is about 0.4635, so the factor is 0.0392 / 0.5365, about 0.0731. A real
            ' rate of exactly zero gives 0/0, which is NaN.
            .annuitaetenFaktor_Real = myBerechneteRahmendaten.KalkulationsZins_Real / (1 - (1 + myBerechneteRahmendaten.KalkulationsZins_Real) ^ (-myRahmendaten.Betrachtungszeitraum))
            ' Removes the real energy price increase from the real rate, again by dividing growth
            ' factors.
            .RealZinsBeiRealenEnergiepreissteigerungen = (1 + myBerechneteRahmendaten.KalkulationsZins_Real) / (1 + myBerechneteRahmendaten.TeurungEnergie_Real) - 1
            ' Financial.PV gives the present value of n equal end-of-period payments. The payment
            ' passed is 100 times today's energy price, negated so that the result comes out
            ' positive. At a rate of zero, PV returns the payment times the number of periods.
            .BarWertDerEinsparung = PV(myBerechneteRahmendaten.RealZinsBeiRealenEnergiepreissteigerungen, myRahmendaten.Betrachtungszeitraum, -myRahmendaten.EnergiepreisHeute * 100)
            ' The limit is 1.5 times the comparison rent; for example, 8.00 gives 12.00.
            .MieteWuchergrenzeM2 = myRahmendaten.Vergleichmiete * 1.5
        End With
    End Sub


    ''' <summary>
    ''' These getters return the value stored by the latest setRahmendaten call. Before the first
    ''' rating, they return whatever a new Rahmendaten holds.
    ''' </summary>
    Public Shared Function getBetrachtungszeitraum() As Integer
        Return myRahmendaten.Betrachtungszeitraum
    End Function

    Public Shared Function getEnergiepreisHeute() As Double
        Return myRahmendaten.EnergiepreisHeute
    End Function

    Public Shared Function getInflationNominal() As Double
        Return myRahmendaten.InflationNominal
    End Function

    Public Shared Function getTeuerungEnergieNominal() As Double
        Return myRahmendaten.TeuerungEnergieNominal
    End Function

    Public Shared Function getKalkulationszinsNominal() As Double
        Return myRahmendaten.KalkulationszinsNominal
    End Function

    Public Shared Function getReferenzverbrauch() As Double
        Return myRahmendaten.Referenzverbrauch
    End Function

    Public Shared Function getWohnflaeche() As Double
        Return myRahmendaten.Wohnflaeche
    End Function

    Public Shared Function getSteuersatz() As Double
        Return myRahmendaten.Steuersatz
    End Function

    Public Shared Function getAlteMiete() As Double
        Return myRahmendaten.alteMiete
    End Function

    Public Shared Function getVergleichmiete() As Double
        Return myRahmendaten.Vergleichmiete
    End Function

    Public Shared Function getTeuerungMietenNominal() As Double
        Return myRahmendaten.TeuerungMietenNominal
    End Function

    Public Shared Function getFremdkapitalZins() As Double
        Return myRahmendaten.FremdkapitalZins
    End Function

    Public Shared Function getVerwaltungskosten() As Double
        Return myRahmendaten.Verwaltungskosten
    End Function

    Public Shared Function getTeuerungInstUndVerwaltung() As Double
        Return myRahmendaten.TeuerungInstUndVerwaltung
    End Function

    Public Shared Function getTeuerungMietenReal() As Double
        Return myRahmendaten.TeuerungMietenReal
    End Function

    Public Shared Function getEigenkapitalAnteil() As Double
        Return myRahmendaten.EigenkapitalAnteil
    End Function

    Public Shared Function getAFA() As Double
        Return myRahmendaten.AFA
    End Function

    Public Shared Function getZusSanKosten() As Double
        Return myRahmendaten.ZusSanKosten
    End Function

    Public Shared Function getAltschulden() As Double
        Return myRahmendaten.Altschulden
    End Function

    Public Shared Function getUmrechnungsFaktor() As Double
        Return myRahmendaten.UmrechnungsFaktor
    End Function

    ''' <summary>
    ''' These getters return the values derived by the latest setBerechneteRahmendaten call.
    ''' </summary>
    Public Shared Function getCO2Faktor() As Double
        Return myBerechneteRahmendaten.CO2Faktor
    End Function

    Public Shared Function getTeurungEnergie_Real() As Double
        Return myBerechneteRahmendaten.TeurungEnergie_Real
    End Function

    Public Shared Function getKalkulationsZins_Real() As Double
        Return myBerechneteRahmendaten.KalkulationsZins_Real
    End Function

    Public Shared Function getAnnuitaetenFaktor_Real() As Double
        Return myBerechneteRahmendaten.annuitaetenFaktor_Real
    End Function

    Public Shared Function getRealZinsBeiRealenEnergiepreissteigerungen() As Double
        Return myBerechneteRahmendaten.RealZinsBeiRealenEnergiepreissteigerungen
    End Function

    Public Shared Function getBarWertDerEinsparung() As Double
        Return myBerechneteRahmendaten.BarWertDerEinsparung
    End Function

    Public Shared Function getMieteWuchergrenzeM2() As Double
        Return myBerechneteRahmendaten.MieteWuchergrenzeM2
    End Function

#End Region

#Region "Varianten"


    Public Shared Function getAnzahlVarianten() As Integer
        Return myAnzahlVarianten
    End Function


    Public Shared Sub setAnzahlVarianten(ByVal anzahl As Integer)
        myAnzahlVarianten = anzahl
    End Sub

    ''' <summary>
    ''' Numbers from 1 up to the count return the matching variant field, which is Nothing before
    ''' the first rating. A number above the count shows an error box and returns Nothing. A number
    ''' of zero or below, or above 4 but within the count, matches no Case and also returns Nothing,
    ''' without a message.
    ''' </summary>
    Public Shared Function getVariante(ByVal Nummer As Integer) As Variante

        If Nummer <= getAnzahlVarianten() Then
            Select Case Nummer
                Case 1
                    Return variante1
                Case 2
                    Return variante2
                Case 3
                    Return variante3
                Case 4
                    Return variante4
            End Select
        Else
            MsgBox("Es gibt nur " + getAnzahlVarianten().ToString + " Varianten!", MsgBoxStyle.Critical, "FEHLER")
        End If

    End Function

    ''' <summary>
    ''' Returns the first variant whose name equals the selector text, or Nothing if there is none.
    ''' GB_AuswertungUpdaten checks the selector text before calling this.
    ''' </summary>
    Private Function getAngezeigteVariante() As Variante
        Dim CBVariante As String 'Aktuallisierung
        CBVariante = Domain_Bezeichnungen.Text

        Dim i As Integer
        For i = 1 To getAnzahlVarianten()
            If getVariante(i).getBezeichnung = CBVariante Then
                Return getVariante(i)
            End If
        Next
    End Function
#End Region

#Region "Leisten Tasten"

    Private Sub Item_Schliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Schliessen.Click
        MsgBox("Diese Funktion ist im Prototypen nicht integriert!", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "ACHTUNG!")
    End Sub

    Private Sub Item_Oeffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Oeffnen.Click
        MsgBox("Diese Funktion ist im Prototypen nicht integriert!", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "ACHTUNG!")
    End Sub

#End Region

#Region "Berechnen einer neuen Auswertung"

    ''' <summary>
    ''' Recalculates only the variant named in the selector, using all ten value boxes, and only if
    ''' the box being validated differs from the value stored for it.
    ''' </summary>
    Private Sub neueAuswertung(ByVal txtBox As System.Windows.Forms.TextBox)

        ' hier wird alles geführt was zu machen ist, wenn sich einer der Werte verändert.
        'Es wird nur die ausgewählt Variante neu berechnet.

        Dim CBVariante As String 'Aktuallisierung der jeweilige ausgewählten variante

        CBVariante = Domain_Bezeichnungen.Text '"Aktualisierung des neuen Textes"

        'Hier alle Varianten prüfen, zu erst für die Anzahl der Varianten
        Select Case CBVariante
            ' The Case expressions are compared in order, and getVariante(n) is called only when
            ' the earlier cases did not match, so the first variant with that name is the one
            ' recalculated.
            Case getVariante(1).getBezeichnung
                'Hier wird geprüfen, ob der Wert sich wirklich verändert
                If CDbl(txtBox.Text) <> variante1.getSpezDaten(CStr(txtBox.Tag)) Then
                    ' Percent boxes are divided by 100, as in Neu. The remaining useful life
                    ' passes through CInt, which rounds half to even, so 12.5 becomes 12 and 13.5
                    ' becomes 14.
                    variante1.neueAuswertung(CDbl(TB_EnergEinsp.Text), CDbl(TB_GesKosten.Text), CDbl(TB_SowiKosten.Text), CDbl(TB_NeueMiete.Text), CDbl(TB_InstKosten.Text), CInt(TB_RestNtgsDauer.Text), CDbl(TB_erwLeerstand.Text) / 100, CDbl(TB_MieteNachSan.Text), CDbl(TB_NachtrHerstKo.Text), CDbl(TB_EkZins.Text) / 100)

                    'Charts mit Daten füllen
                    ChartsNeuZeichnen()
                    'Neue Daten auswerfen.
                    GB_AuswertungUpdaten()
                End If
            Case getVariante(2).getBezeichnung
                'Hier wird geprüfen, ob der Wert sich wirklich verändert
                If CDbl(txtBox.Text) <> variante2.getSpezDaten(CStr(txtBox.Tag)) Then
                    variante2.neueAuswertung(CDbl(TB_EnergEinsp.Text), CDbl(TB_GesKosten.Text), CDbl(TB_SowiKosten.Text), CDbl(TB_NeueMiete.Text), CDbl(TB_InstKosten.Text), CInt(TB_RestNtgsDauer.Text), CDbl(TB_erwLeerstand.Text) / 100, CDbl(TB_MieteNachSan.Text), CDbl(TB_NachtrHerstKo.Text), CDbl(TB_EkZins.Text) / 100)
                    'Charts mit Daten füllen
                    ChartsNeuZeichnen()
                    'Neue Daten auswerfen.
                    GB_AuswertungUpdaten()
                End If
            Case getVariante(3).getBezeichnung
                'Hier wird geprüfen, ob der Wert sich wirklich verändert
                If CDbl(txtBox.Text) <> variante3.getSpezDaten(CStr(txtBox.Tag)) Then
                    variante3.neueAuswertung(CDbl(TB_EnergEinsp.Text), CDbl(TB_GesKosten.Text), CDbl(TB_SowiKosten.Text), CDbl(TB_NeueMiete.Text), CDbl(TB_InstKosten.Text), CInt(TB_RestNtgsDauer.Text), CDbl(TB_erwLeerstand.Text) / 100, CDbl(TB_MieteNachSan.Text), CDbl(TB_NachtrHerstKo.Text), CDbl(TB_EkZins.Text) / 100)
                    'Charts mit Daten füllen
                    ChartsNeuZeichnen()
                    'Neue Daten auswerfen.
                    GB_AuswertungUpdaten()
                End If
            Case getVariante(4).getBezeichnung
                'Hier wird geprüfen, ob der Wert sich wirklich verändert
                If CDbl(txtBox.Text) <> variante4.getSpezDaten(CStr(txtBox.Tag)) Then
                    variante4.neueAuswertung(CDbl(TB_EnergEinsp.Text), CDbl(TB_GesKosten.Text), CDbl(TB_SowiKosten.Text), CDbl(TB_NeueMiete.Text), CDbl(TB_InstKosten.Text), CInt(TB_RestNtgsDauer.Text), CDbl(TB_erwLeerstand.Text) / 100, CDbl(TB_MieteNachSan.Text), CDbl(TB_NachtrHerstKo.Text), CDbl(TB_EkZins.Text) / 100)
                    'Charts mit Daten füllen
                    ChartsNeuZeichnen()
                    'Neue Daten auswerfen.
                    GB_AuswertungUpdaten()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Used after the general data change, so it must follow setRahmendaten and
    ''' setBerechneteRahmendaten. It recalculates all four variants whatever the count, once a
    ''' rating is shown; before the first rating there is nothing to recalculate.
    ''' </summary>
    Private Sub alleNeuBerechnen()
        If TabControl1.Visible = False Then Exit Sub
        variante1.neueAuswertung()
        variante2.neueAuswertung()
        variante3.neueAuswertung()
        variante4.neueAuswertung()

        ' The charts and the evaluation box are redrawn once, after all four variants have been
        ' recalculated.
        ChartsNeuZeichnen()
        GB_AuswertungUpdaten()
    End Sub

#End Region

#Region "TextBox Verhalten"

    ''' <summary>
    ''' Returns True only for a number that passes the range rules. Otherwise it selects the text,
    ''' shows a message and sets e.Cancel, which keeps the focus in the box.
    ''' </summary>
    Private Function ValidateTextBox(ByVal txtbox As System.Windows.Forms.TextBox, ByVal e As System.ComponentModel.CancelEventArgs) As Boolean
        'Hier die Textboxen, validiern

        If Not IsNumeric(txtbox.Text) Then 'Wird geprüft ob es eine Zahl ist
            txtbox.SelectAll()
            MsgBox("Bitte geben Sie eine Zahl ein!", MsgBoxStyle.Exclamation, "Eingabefehler")
            e.Cancel = True
            Return False
        Else
            'Wenn Zahl, dann prüfen ob eine bestimmten Bereich eingehalten wurde.
            If txtbox.Tag <> "nachtraegliche_Herstellungskosten" AndAlso CDbl(txtbox.Text) <= 0 Then
                txtbox.SelectAll()
                MsgBox("Bitte geben Sie eine Zahl grösser NULL ein!", MsgBoxStyle.Critical, "Eingabefehler")
                e.Cancel = True
                Return False
            ElseIf txtbox.Tag = "restnutzungsDauer" AndAlso CDbl(txtbox.Text) < 1 Then
                txtbox.SelectAll()
                MsgBox("Bitte geben Sie mindestens EINS ein!", MsgBoxStyle.Critical, "Eingabefehler")
                e.Cancel = True
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Each box's Validating handler runs the same two steps: check the text, and only if it
    ''' passes, recalculate the selected variant from that box.
    ''' </summary>
    Private Sub TB_EnergEinsp_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_EnergEinsp.Validating
        If ValidateTextBox(TB_EnergEinsp, e) Then
            neueAuswertung(TB_EnergEinsp)
        End If
    End Sub

    Private Sub TB_GesKosten_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_GesKosten.Validating
        If ValidateTextBox(TB_GesKosten, e) Then
            neueAuswertung(TB_GesKosten)
        End If
    End Sub

    Private Sub TB_SowiKosten_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_SowiKosten.Validating
        If ValidateTextBox(TB_SowiKosten, e) Then
            neueAuswertung(TB_SowiKosten)
        End If
    End Sub

    Private Sub TB_NeueMiete_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_NeueMiete.Validating
        If ValidateTextBox(TB_NeueMiete, e) Then
            neueAuswertung(TB_NeueMiete)
        End If
    End Sub

    Private Sub TB_InstKosten_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_InstKosten.Validating
        If ValidateTextBox(TB_InstKosten, e) Then
            neueAuswertung(TB_InstKosten)
        End If
    End Sub

    Private Sub TB_RestNtgsDauer_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_RestNtgsDauer.Validating
        If ValidateTextBox(TB_RestNtgsDauer, e) Then
            neueAuswertung(TB_RestNtgsDauer)
        End If
    End Sub

    Private Sub TB_erwLeerstand_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_erwLeerstand.Validating
        If ValidateTextBox(TB_erwLeerstand, e) Then
            neueAuswertung(TB_erwLeerstand)
        End If
    End Sub

    Private Sub TB_MieteNachSan_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_MieteNachSan.Validating
        If ValidateTextBox(TB_MieteNachSan, e) Then
            neueAuswertung(TB_MieteNachSan)
        End If
    End Sub

    Private Sub TB_NachtrHerstKo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_NachtrHerstKo.Validating
        If ValidateTextBox(TB_NachtrHerstKo, e) Then
            neueAuswertung(TB_NachtrHerstKo)
        End If
    End Sub

    Private Sub TB_EkZins_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_EkZins.Validating
        If ValidateTextBox(TB_EkZins, e) Then
            neueAuswertung(TB_EkZins)
        End If
    End Sub

#End Region

#Region "Buttons aus der Toolbar"

    ''' <summary>
    ''' Dispatches by the button's Tag. "speichern" runs nothing, and a Tag with no matching Case is
    ''' ignored.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Select Case e.Button.Tag.ToString
            Case "neu"
                Item_Neu_Click(sender, e)
            Case "oeffnen"
                Item_Oeffnen_Click(sender, e)
            Case "speichern"
            Case "rahmendaten"
                Item_Rahmendaten_Click(sender, e)
        End Select
    End Sub

#Region "Rahmendaten"

    ''' <summary>
    ''' Edits the general data of the current rating through the same dialog, showing Fertig instead
    ''' of Weiter. After the dialog closes, the values are read back and all variants recalculated,
    ''' however it was closed.
    ''' </summary>
    Private Sub Item_Rahmendaten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Item_Rahmendaten.Click
        'Set Buttons
        myFormAllgemeine_Daten.Btn_Weiter.Visible = False
        myFormAllgemeine_Daten.Btn_Fertig.Visible = True

        myFormAllgemeine_Daten.ShowDialog()
        ' Fertig swaps the buttons back itself; Abbrechen does not, and the next Neu needs Weiter.
        myFormAllgemeine_Daten.Btn_Fertig.Visible = False
        myFormAllgemeine_Daten.Btn_Weiter.Visible = True
        setRahmendaten()
        setBerechneteRahmendaten()
        alleNeuBerechnen()
    End Sub

#End Region

#End Region

#Region "Tab im Zentrum des Bildschirms"

    ''' <summary>
    ''' Tabs 0 and 1 both belong to Tool 1. While the tab control is hidden, only the program title
    ''' is shown and the evaluation box is left alone.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.Visible = True Then
            Select Case (TabControl1.SelectedIndex)
                Case 0
                    StatusBar1.Text = "Tool 1 - Annuitätenmethode"
                Case 1
                    StatusBar1.Text = "Tool 1 - Annuitätenmethode"
                Case 2
                    StatusBar1.Text = "Tool 2 - Kapitalwertmethode"
                Case 3
                    StatusBar1.Text = "Tool 3 - Capital-Asset-Value"
            End Select
            GB_AuswertungUpdaten()
        Else
            StatusBar1.Text = "SELNEBEX - Rating Tool 2003b"
        End If

    End Sub

    ''' <summary>
    ''' Forwarding this event updates the status text and the evaluation box whenever Load hides the
    ''' tab control or Neu shows it.
    ''' </summary>
    Private Sub TabControl1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.VisibleChanged
        TabControl1_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Tab index selects the tool. Tool 2 needs the taller box to fit its third label, and the
    ''' other tools hide that label. Selector text that names no variant, as while typing, leaves
    ''' the box as it is.
    ''' </summary>
    Private Sub GB_AuswertungUpdaten()
        ' And evaluates both conditions. The Contains check makes sure getAngezeigteVariante finds
        ' a variant below instead of returning Nothing.
        If TabControl1.Visible = True And Domain_Bezeichnungen.Items.Contains(Domain_Bezeichnungen.Text) Then
            Select Case (TabControl1.SelectedIndex)
                Case 0
                    GB_Auswertung.Text = "Auswertung - Tool 1"
                    GB_Auswertung.Size = New System.Drawing.Size(168, 80)
                    LB_Auswertung1.Text = "€/kWh: " & getAngezeigteVariante.getTool_I.getAuswertungEinzelnd(1)
                    LB_Auswertung2.Text = "annu. Gewinn: " & getAngezeigteVariante.getTool_I.getAuswertungEinzelnd(2)
                    LB_Auswertung3.Visible = False
                Case 1
                    GB_Auswertung.Text = "Auswertung - Tool 1"
                    GB_Auswertung.Size = New System.Drawing.Size(168, 80)
                    LB_Auswertung1.Text = "€/kWh: " & getAngezeigteVariante.getTool_I.getAuswertungEinzelnd(1)
                    LB_Auswertung2.Text = "annu. Gewinn: " & getAngezeigteVariante.getTool_I.getAuswertungEinzelnd(2)
                    LB_Auswertung3.Visible = False
                Case 2
                    GB_Auswertung.Text = "Auswertung - Tool 2"
                    GB_Auswertung.Size = New System.Drawing.Size(168, 100)
                    LB_Auswertung1.Text = "Kap. v. Steuer: " & getAngezeigteVariante.getTool_II.getAuswertungEinzelnd(1)
                    LB_Auswertung2.Text = "Kap. n. Steuer: " & getAngezeigteVariante.getTool_II.getAuswertungEinzelnd(2)
                    LB_Auswertung3.Visible = True
                    LB_Auswertung3.Text = "Kap. n. Steuer NV: " & getAngezeigteVariante.getTool_II.getAuswertungEinzelnd(3)
                Case 3
                    GB_Auswertung.Text = "Auswertung - Tool 3"
                    GB_Auswertung.Size = New System.Drawing.Size(168, 80)
                    LB_Auswertung1.Text = "NPV v. Steuer: " & getAngezeigteVariante.getTool_III.getAuswertungEinzelnd(1)
                    LB_Auswertung2.Text = "NPV n. Steuer: " & getAngezeigteVariante.getTool_III.getAuswertungEinzelnd(2)
                    LB_Auswertung3.Visible = False
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Clicking this tab page or Label11 runs no code.
    ''' </summary>
    Private Sub TP_Tool3_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TP_Tool3_1.Click

    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click

    End Sub

#End Region

#End Region

End Class
