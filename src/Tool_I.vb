' Computes a one-off economic evaluation of an energy-saving measure from three inputs: the
' specific saving, the achieved energy status and the energy-related extra cost. The constructor
' passes these straight to daten_berechnen, which fills every evaluation field in one pass. Shared
' parameters such as living area, today's energy price, the real annuity factor and the
' observation period are not stored in the structure. They are fetched again on every use through
' the getter wrappers that read LorraLia. ToString and getAuswertungEinzelnd only read the fields,
' so they show the result of the last daten_berechnen call.
Imports System.Math

Public Structure Tool_I

    'Auswertung
    Private energiekostenErsparnis_pro_Jahr As Double
    Private einsparung_pro_qm As Double
    Private einsparung_kg_CO2_pro_qm As Double
    Private mehrkosten_annuitaetisch As Double
    Private energieEinsparung_pro_Jahr As Double
    Private kosten_eingesparte_kWh_Cent_pro_kWh As Double
    Private barwert_Energiekosteneinsparung As Double
    Private kapitalwert As Double
    Private mittlerer_zukuenftiger_Energiepreis As Double
    Private annuitaetischer_Gewinn As Double

    Public Sub New(ByVal energieEinsp As Double, ByVal energStatus As Double, ByVal energBedMehrK As Double)

        daten_berechnen(energieEinsp, energStatus, energBedMehrK)


    End Sub

    ''' <summary>
    ''' The order of steps matters. kosten_eingesparte_kWh needs mehrkosten_annuitaetisch and
    ''' energieEinsparung_pro_Jahr set first, and annuitaetischer_Gewinn needs kapitalwert.
    ''' </summary>
    Sub daten_berechnen(ByVal energieEinsp As Double, ByVal energStatus As Double, ByVal energBedMehrK As Double)

        'Energiekostenersparnis pro Jahr
        energiekostenErsparnis_pro_Jahr = energieEinsp * getEnergiepreisHeute * getWohnflaeche

        'Einsparung pro qm
        einsparung_pro_qm = energiekostenErsparnis_pro_Jahr / getWohnflaeche

        'Einsparung in kg CO2 pro qm
        einsparung_kg_CO2_pro_qm = (getReferenzverbrauch - energStatus) * getCO2Faktor

        'Mehrkosten annuitätisch in EURO
        mehrkosten_annuitaetisch = energBedMehrK * getAnnuitaetenFaktor_Real

        'Energieeinsparung in kWh/a
        energieEinsparung_pro_Jahr = (getReferenzverbrauch - energStatus) * getUmrechnungsFaktor * getWohnflaeche

        'Kosten der eingesparten kWh
        kosten_eingesparte_kWh_Cent_pro_kWh = (mehrkosten_annuitaetisch / energieEinsparung_pro_Jahr) * 100

        'Barwert des Energiekosteneinsparung
        'Barwert Energiekosteneinsparung
        barwert_Energiekosteneinsparung = PV(getRealZinsBeiRealenEnergiepreissteigerungen, _
                                            getBetrachtungszeitraum(), _
                                            -energieEinsparung_pro_Jahr * _
                                            getEnergiepreisHeute)


        'Kapitalwert
        kapitalwert = barwert_Energiekosteneinsparung - energBedMehrK

        'Mittlerer zukünftiger Energiepreis
        mittlerer_zukuenftiger_Energiepreis = getBarWertDerEinsparung * getAnnuitaetenFaktor_Real

        'Annuitätischer Gewinn
        annuitaetischer_Gewinn = kapitalwert * getAnnuitaetenFaktor_Real()

    End Sub

    ''' <summary>
    ''' Lists the input parameters first and the AUSWERTUNG results after them, each line ended by a
    ''' bare carriage return (vbCr).
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _
            " - Betrachtungszeitraum: " & getBetrachtungszeitraum() & vbCr & _
            " - Energiepreis Heute: " & getEnergiepreisHeute() & vbCr & _
            " - Inflation: " & getInflationNominal() & vbCr & _
            " - Teurung Energie Nominal: " & getTeuerungEnergieNominal() & vbCr & _
            " - KalkulationsZins Nominal: " & getKalkulationszinsNominal() & vbCr & _
            " - Referenzverbrauch: " & getReferenzverbrauch() & vbCr & _
            " - Wohnfläche: " & getWohnflaeche() & vbCr & _
            " - Teurung Energie Real: " & getTeurungEnergie_Real() & vbCr & _
            " - Kalkulationszins Real: " & getKalkulationsZins_Real() & vbCr & _
            " - Annuitätenfaktor Real: " & getAnnuitaetenFaktor_Real() & vbCr & _
            " - Umrechnungsfaktor: " & getUmrechnungsFaktor() & vbCr & _
            " - CO2 Faktor: " & getCO2Faktor() & vbCr & _
            " - Realzins bei realen Energiepr.: " & getRealZinsBeiRealenEnergiepreissteigerungen() & vbCr & _
            " - Barwert der Einsparung: " & getBarWertDerEinsparung() & vbCr & _
            " - AUSWERTUNG" & vbCr & _
            " - Energiekostenersparnis pro Jahr: " & energiekostenErsparnis_pro_Jahr & vbCr & _
            " - Einsparung EUR pro qm: " & einsparung_pro_qm & vbCr & _
            " - Einsparung kg CO2 pro qm: " & einsparung_kg_CO2_pro_qm & vbCr & _
            " - Mehrkosten annuitätisch EUR: " & mehrkosten_annuitaetisch & vbCr & _
            " - Energieeinsparung kWh/a: " & energieEinsparung_pro_Jahr & vbCr & _
            " - Kosten der eingesparten kWh Cent/kWh: " & kosten_eingesparte_kWh_Cent_pro_kWh & vbCr & _
            " - Barwert Energiekosteneinsparung: " & barwert_Energiekosteneinsparung & vbCr & _
            " - Kapitalwert: " & kapitalwert & vbCr & _
            " - mittlerer zukünftiger Energiepreis: " & mittlerer_zukuenftiger_Energiepreis & vbCr & _
            " - Annuitätischer Gewinn: " & annuitaetischer_Gewinn & vbCr


    End Function

    ''' <summary>
    ''' Returns one result for display: 1 gives the cost per saved kWh to one decimal, and 2 gives
    ''' the annuity gain in whole euros. Math.Round rounds midpoints to even, and any other number
    ''' returns 0.
    ''' </summary>
    Public Function getAuswertungEinzelnd(ByVal nummer As Integer) As Double

        Dim x As Double

        Select Case nummer
            Case 1 : x = Round(kosten_eingesparte_kWh_Cent_pro_kWh, 1)
            Case 2 : x = Round(Me.annuitaetischer_Gewinn, 0)
        End Select

        Return x

    End Function

    ''' <summary>
    ''' Each wrapper reads the current value from LorraLia on every call, so a change there affects
    ''' the next calculation without rebuilding the structure.
    ''' </summary>
    Function getWohnflaeche() As Double
        Return LorraLia.getWohnflaeche
    End Function
    Function getReferenzverbrauch() As Double
        Return LorraLia.getReferenzverbrauch
    End Function
    Function getUmrechnungsFaktor() As Double
        Return LorraLia.getUmrechnungsFaktor
    End Function
    Function getEnergiepreisHeute() As Double
        Return LorraLia.getEnergiepreisHeute
    End Function
    Function getCO2Faktor() As Double
        Return LorraLia.getCO2Faktor
    End Function
    Function getAnnuitaetenFaktor_Real() As Double
        Return LorraLia.getAnnuitaetenFaktor_Real
    End Function
    Function getRealZinsBeiRealenEnergiepreissteigerungen() As Double
        Return LorraLia.getRealZinsBeiRealenEnergiepreissteigerungen
    End Function
    Function getBetrachtungszeitraum() As Double
        Return LorraLia.getBetrachtungszeitraum
    End Function
    Function getBarWertDerEinsparung() As Double
        Return LorraLia.getBarWertDerEinsparung
    End Function
    Function getInflationNominal() As Double
        Return LorraLia.getInflationNominal
    End Function
    Function getTeuerungEnergieNominal() As Double
        Return LorraLia.getTeuerungEnergieNominal
    End Function
    Function getKalkulationszinsNominal() As Double
        Return LorraLia.getKalkulationszinsNominal
    End Function
    Function getKalkulationsZins_Real() As Double
        Return LorraLia.getKalkulationsZins_Real
    End Function
    Function getTeurungEnergie_Real() As Double
        Return LorraLia.getTeurungEnergie_Real
    End Function

End Structure
