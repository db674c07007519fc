' Holds two structures for the second evaluation. Tool_II_Mehrkosten_Auswertung projects the gas
' price, the money saving and the CO2 saving year by year over the observation period. Tool_II
' uses the first-year saving per qm from it to set the new rent per qm, then runs three landlord
' scenarios through Tool_II_Steuer_Auswertung: without tax, with tax, and with tax at a
' caller-given rent. The constructor creates all four evaluation objects, and daten_berechnen
' repeats the same steps on these existing objects, so it presumes a constructed instance. Shared
' parameters come fresh from LorraLia through getter wrappers.
Imports System.Math

''' <summary>
''' Each array holds one value per year of the period, with index 0 as the first year.
''' </summary>
Public Structure Tool_II_Mehrkosten_Auswertung

    Private preisErdgas() As Double
    Private gesamtEinsparung() As Double
    Private einsparung_pro_qm() As Double
    Private einsparung_kg_CO2_pro_qm() As Double

    Public Sub New(ByVal betrZeitraum As Double, _
                    ByVal energiePreis As Double, _
                    ByVal teuerungEnergie_nom As Double, _
                    ByVal energieEinsp As Double, _
                    ByVal wohnFl As Double, _
                    ByVal refVerbrauch As Double, _
                    ByVal energStatus As Double, _
                    ByVal co2Fak As Double)
        ' CInt rounds the period to the nearest whole number, ties to even, e.g. 20.4 gives 20
        ' yearly entries.
        berechnung_starten(CInt(betrZeitraum), energiePreis, teuerungEnergie_nom, energieEinsp, wohnFl, refVerbrauch, energStatus, co2Fak)
    End Sub

    Sub berechnung_starten(ByVal betrZeitraum As Integer, _
                            ByVal energiePreis As Double, _
                            ByVal teuerungEnergie_nom As Double, _
                            ByVal energieEinsp As Double, _
                            ByVal wohnFl As Double, _
                            ByVal refVerbrauch As Double, _
                            ByVal energStatus As Double, _
                            ByVal co2Fak As Double)

        ' ReDim without Preserve discards earlier contents, so every call starts fresh. An upper
        ' bound of period - 1 gives exactly period entries. A period below 1 leaves no index 0,
        ' and the first write in erdgasPreis_berechnen then throws.
        ReDim preisErdgas(betrZeitraum - 1)
        ReDim gesamtEinsparung(betrZeitraum - 1)
        ReDim einsparung_pro_qm(betrZeitraum - 1)
        ReDim einsparung_kg_CO2_pro_qm(betrZeitraum - 1)

        'preis Erdgas berechnen
        erdgasPreis_berechnen(energiePreis, teuerungEnergie_nom)

        'Einsparung in EURO berechnen
        gesamtEinsparung_berechnen(energieEinsp, wohnFl)

        einsparungProQm_berechnen(energieEinsp, wohnFl)

        einsparungKgCO2ProQm_berechnen(refVerbrauch, energStatus, co2Fak)

    End Sub

    ''' <summary>
    ''' Compound growth from today's price: with 0.07 and a rate of 0.03, year 1 is 0.0721 and year
    ''' 2 is 0.074263. The rate is a fraction, not a percent.
    ''' </summary>
    Sub erdgasPreis_berechnen(ByVal preis_Heute As Double, ByVal teurung_Energie_nominal As Double)

        preisErdgas(0) = preis_Heute
        For i = 1 To preisErdgas.GetUpperBound(0)
            'Änderung der Erdgas Preise
            preisErdgas(i) = preisErdgas(i - 1) + preisErdgas(i - 1) * teurung_Energie_nominal
        Next
    End Sub
    Sub gesamtEinsparung_berechnen(ByVal energieEinsparung As Double, ByVal wohnflaeche As Double)

        For i = 0 To gesamtEinsparung.GetUpperBound(0) Step 1

            ' The specific saving per qm times that year's price times the area gives the yearly
            ' saving in euros.
            gesamtEinsparung(i) = energieEinsparung * preisErdgas(i) * wohnflaeche

        Next
    End Sub
    Sub einsparungProQm_berechnen(ByVal energieeinsparung As Double, ByVal wohnflaeche As Double)
        For i = 0 To einsparung_pro_qm.GetUpperBound(0)
            ' Dividing by the area again leaves the specific saving times that year's price. A
            ' zero area gives NaN, not an exception.
            einsparung_pro_qm(i) = gesamtEinsparung(i) / wohnflaeche
        Next
    End Sub
    Sub einsparungKgCO2ProQm_berechnen(ByVal referenzVerbrauch As Double, ByVal energetischer_Status As Double, ByVal co2Faktor As Double)
        For i = 0 To einsparung_kg_CO2_pro_qm.GetUpperBound(0)
            ' Every year gets the same value, since none of these inputs varies by year.
            einsparung_kg_CO2_pro_qm(i) = (referenzVerbrauch - energetischer_Status) * co2Faktor
        Next
    End Sub

    ''' <summary>
    ''' Shows four message boxes, one per array, each line as "index: value".
    ''' </summary>
    Sub printIt()

        ' text starts as Nothing, which the & operator treats as an empty string.
        Dim text As String

        'Bis zu welchem Absatz soll es gehen
        For i = 0 To preisErdgas.GetUpperBound(0)

            text &= i & ": " & preisErdgas(i) & vbCr

        Next

        MsgBox("Preis Erdgas: " + vbCr & text)

        text = ""

        'Bis zu welchem Absatz soll es gehen
        For i = 0 To gesamtEinsparung.GetUpperBound(0)

            text &= i & ": " & gesamtEinsparung(i) & vbCr

        Next

        MsgBox("Gesamteinsparung: " + vbCr & text)

        text = ""

        'Bis zu welchem Absatz soll es gehen
        For i = 0 To einsparung_pro_qm.GetUpperBound(0)

            text &= i & ": " & einsparung_pro_qm(i) & vbCr

        Next

        MsgBox("Einsparung pro qm: " + vbCr & text)

        text = ""

        'Bis zu welchem Absatz soll es gehen
        For i = 0 To einsparung_kg_CO2_pro_qm.GetUpperBound(0)

            text &= i & ": " & einsparung_kg_CO2_pro_qm(i) & vbCr

        Next

        MsgBox("Einsparung kg CO2 pro qm: " + vbCr & text)

        text = ""

    End Sub
    ''' <summary>
    ''' No bounds check: a year outside 0 to period - 1 throws IndexOutOfRangeException.
    ''' </summary>
    Public Function getPreisErdgas(ByVal jahr As Integer) As Double
        Return preisErdgas(jahr)
    End Function
    Public Function getEinsparung_pro_qm(ByVal jahr As Integer) As Double
        Return einsparung_pro_qm(jahr)
    End Function
End Structure
''' <summary>
''' Works out the new rent per qm after modernisation and the net present values of three landlord
''' scenarios.
''' </summary>
Public Structure Tool_II


    ''' <summary>
    ''' Monthly rents per qm. The first is the rent finally applied, and the other two are the
    ''' candidates it is chosen from.
    ''' </summary>
    Private neue_Miete_pro_qm_Mietverhaeltnisse As Double
    Private miete_doppelte_Energiekostenersparnis As Double
    Private miete_11_Umlage_m2 As Double


    ''' <summary>
    ''' Evaluation objects created in the constructor and reused by daten_berechnen.
    ''' </summary>
    Private mehrkostenSelbstnutzer As Tool_II_Mehrkosten_Auswertung

    Private vermieterOhneSteuer As Tool_II_Steuer_Auswertung

    Private vermieterMitSteuer As Tool_II_Steuer_Auswertung

    Private vermieterMitSteuerNV As Tool_II_Steuer_Auswertung

    Public Sub New(ByVal gesKosten As Double, _
    ByVal sowiKosten As Double, _
    ByVal energEinsp As Double, _
    ByVal neueMieteproQmNV As Double, _
    ByVal energStatus As Double, _
    ByVal energBedMehrKPrQm As Double)

        ' Must run first, because both rent candidates below need its first-year saving per qm.
        mehrkostenSelbstnutzer = New Tool_II_Mehrkosten_Auswertung(getBetrachtungszeitraum, _
                                                                    getEnergiepreisHeute, _
                                                                    getTeuerungEnergieNominal, _
                                                                    energEinsp, _
                                                                    getWohnflaeche, _
                                                                    getReferenzverbrauch, _
                                                                    energStatus, _
                                                                    getCO2Faktor)

        ' Monthly rent when twice the yearly saving is added to the old annual rent. Example:
        ' saving 0.7, old rent 6 gives (1.4 + 72) / 12 = 6.1167.
        miete_doppelte_Energiekostenersparnis = ((2 * mehrkostenSelbstnutzer.getEinsparung_pro_qm(0)) + (getAlteMiete() * 12)) / 12
        ' Monthly rent when 11 % of the extra cost per qm is added per year. Example: old rent 6,
        ' extra cost 100 gives (72 + 11) / 12 = 6.9167.
        miete_11_Umlage_m2 = ((getAlteMiete() * 12) + energBedMehrKPrQm * 0.11) / 12

        'Wurde Wuchergrenze überschritten ?
        Dim miete As Double
        ' The lower candidate wins; on a tie the 11 % value is taken. With the examples above,
        ' 6.1167 is chosen.
        If miete_doppelte_Energiekostenersparnis < miete_11_Umlage_m2 Then

            miete = miete_doppelte_Energiekostenersparnis

        Else

            miete = miete_11_Umlage_m2

        End If

        ' The chosen rent is then capped at the usury limit per qm, e.g. a limit of 6.0 turns
        ' 6.1167 into 6.0.
        If miete > getMieteWuchergrenzeM2() Then miete = getMieteWuchergrenzeM2()

        neue_Miete_pro_qm_Mietverhaeltnisse = miete

        ' The scenarios without tax and with tax both use the rent computed above; only the tax
        ' variant also receives the tax rate.
        vermieterOhneSteuer = New Tool_II_Steuer_Auswertung(getBetrachtungszeitraum)
        vermieterOhneSteuer.berechnung_Ohne_Steuern(getBetrachtungszeitraum, _
                                        gesKosten, _
                                        sowiKosten, _
                                        getWohnflaeche, _
                                        energBedMehrKPrQm, _
                                        getAlteMiete, _
                                        getTeuerungMietenNominal, _
                                        neue_Miete_pro_qm_Mietverhaeltnisse, _
                                        getKalkulationszinsNominal)

        vermieterMitSteuer = New Tool_II_Steuer_Auswertung(getBetrachtungszeitraum)
        vermieterMitSteuer.berechnung_Mit_Steuern(getBetrachtungszeitraum, _
                                        gesKosten, _
                                        sowiKosten, _
                                        getWohnflaeche, _
                                        energBedMehrKPrQm, _
                                        getAlteMiete, _
                                        getTeuerungMietenNominal, _
                                        neue_Miete_pro_qm_Mietverhaeltnisse, _
                                        getSteuersatz, _
                                        getKalkulationszinsNominal)


        ' This scenario ignores the computed rent and uses the caller's neueMieteproQmNV instead.
        vermieterMitSteuerNV = New Tool_II_Steuer_Auswertung(getBetrachtungszeitraum)
        vermieterMitSteuerNV.berechnung_Mit_Steuern_NV(getBetrachtungszeitraum, _
                                        gesKosten, _
                                        sowiKosten, _
                                        getWohnflaeche, _
                                        energBedMehrKPrQm, _
                                        getAlteMiete, _
                                        getTeuerungMietenNominal, _
                                        neueMieteproQmNV, _
                                        getSteuersatz, _
                                        getKalkulationszinsNominal)

    End Sub

    ''' <summary>
    ''' Recalculates everything with new inputs, in the same order as the constructor, but on the
    ''' objects it already created.
    ''' </summary>
    Sub daten_berechnen(ByVal gesKosten As Double, ByVal sowiKosten As Double, ByVal energEinsp As Double, ByVal neueMieteproQmNV As Double, ByVal energStatus As Double, ByVal energBedMehrKPrQm As Double)


        ' The Double period is narrowed to the Integer parameter here, just as the constructor
        ' does with CInt.
        mehrkostenSelbstnutzer.berechnung_starten(getBetrachtungszeitraum, _
                                                getEnergiepreisHeute, _
                                                getTeuerungEnergieNominal, _
                                                energEinsp, _
                                                getWohnflaeche, _
                                                getReferenzverbrauch, _
                                                energStatus, _
                                                getCO2Faktor)

        miete_doppelte_Energiekostenersparnis = ((2 * mehrkostenSelbstnutzer.getEinsparung_pro_qm(0)) + (getAlteMiete() * 12)) / 12
        miete_11_Umlage_m2 = ((getAlteMiete() * 12) + energBedMehrKPrQm * 0.11) / 12

        'Wurde Wuchergrenze überschritten ?
        Dim miete As Double
        If miete_doppelte_Energiekostenersparnis < miete_11_Umlage_m2 Then

            miete = miete_doppelte_Energiekostenersparnis

        Else

            miete = miete_11_Umlage_m2

        End If

        If miete > getMieteWuchergrenzeM2() Then miete = getMieteWuchergrenzeM2()

        neue_Miete_pro_qm_Mietverhaeltnisse = miete

        vermieterOhneSteuer.berechnung_Ohne_Steuern(getBetrachtungszeitraum, _
                                        gesKosten, _
                                        sowiKosten, _
                                        getWohnflaeche, _
                                        energBedMehrKPrQm, _
                                        getAlteMiete, _
                                        getTeuerungMietenNominal, _
                                        neue_Miete_pro_qm_Mietverhaeltnisse, _
                                        getKalkulationszinsNominal)

        vermieterMitSteuer.berechnung_Mit_Steuern(getBetrachtungszeitraum, _
                                        gesKosten, _
                                        sowiKosten, _
                                        getWohnflaeche, _
                                        energBedMehrKPrQm, _
                                        getAlteMiete, _
                                        getTeuerungMietenNominal, _
                                        neue_Miete_pro_qm_Mietverhaeltnisse, _
                                        getSteuersatz, _
                                        getKalkulationszinsNominal)


        vermieterMitSteuerNV.berechnung_Mit_Steuern_NV(getBetrachtungszeitraum, _
                                        gesKosten, _
                                        sowiKosten, _
                                        getWohnflaeche, _
                                        energBedMehrKPrQm, _
                                        getAlteMiete, _
                                        getTeuerungMietenNominal, _
                                        neueMieteproQmNV, _
                                        getSteuersatz, _
                                        getKalkulationszinsNominal)

    End Sub

    ''' <summary>
    ''' Reports only the rent figures; the scenario results are reached through
    ''' getAuswertungEinzelnd.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _
            " - ZUSATZ - " & vbCr & _
            " - Neue Miete pro q2 besth. Mietverhältnisse: " & neue_Miete_pro_qm_Mietverhaeltnisse & vbCr & _
            " - Miete doppelte Energiekostenersparnis: " & miete_doppelte_Energiekostenersparnis & vbCr & _
            " - Miete 11% Umlage m2: " & miete_11_Umlage_m2 & vbCr

    End Function

    ''' <summary>
    ''' 1, 2 and 3 return the net present value of the scenarios without tax, with tax, and with tax
    ''' at the caller's rent, rounded to whole euros with ties to even. Any other number returns 0.
    ''' </summary>
    Public Function getAuswertungEinzelnd(ByVal nummer As Integer) As Double

        Dim x As Double

        Select Case nummer
            Case 1 : x = Round(vermieterOhneSteuer.getKapitalWert, 0)
            Case 2 : x = Round(vermieterMitSteuer.getKapitalWert, 0)
            Case 3 : x = Round(vermieterMitSteuerNV.getKapitalWert, 0)

        End Select

        Return x

    End Function
    ''' <summary>
    ''' Wrappers that read LorraLia on each call; the last four add the old rent, usury limit, rent
    ''' inflation and tax rate needed for the landlord scenarios.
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
    Function getAlteMiete() As Double
        Return LorraLia.getAlteMiete
    End Function
    Function getMieteWuchergrenzeM2() As Double
        Return LorraLia.getMieteWuchergrenzeM2
    End Function
    Function getTeuerungMietenNominal() As Double
        Return LorraLia.getTeuerungMietenNominal
    End Function
    Function getSteuersatz() As Double
        Return LorraLia.getSteuersatz
    End Function
End Structure
