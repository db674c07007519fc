' Projects rent, cost and net operating income figures for a refurbishment and hands them to a
' Tool_III_Auswertung, which computes the net present values. The constructor and daten_berechnen
' run the same chain of steps. Total cost is split into equity and loan, and a weighted interest
' rate yields an annuity factor and two inflation-adjusted real rates. Present values of the rent
' and cost streams are then turned back into level yearly averages, and the net operating income
' and financing figures go to the evaluation. Every setting is read live from LorraLia through the
' wrapper functions, and getAuswertungEinzelnd reads the evaluation's results afterwards.
Option Strict On
Public Structure Tool_III
    ''' <summary>
    ''' All these fields are results that only the constructor and daten_berechnen assign, so they
    ''' always reflect the last of those calls.
    ''' </summary>
    Private hypothekNeu As Double, gesamtKosten_fuer_alle_Wohneinheiten As Double, fkKredit_fuer_die_Massnahme As Double, ek As Double
    Private erhaltungsAufwand As Double
    Private mittlere_Kaltmiete_pro_Monat_ohne_Leerstand As Double, mittlere_Kaltmiete_pro_Monat_mit_Leerstand As Double
    Private mittlere_Kaltmiete_inkl_Leerstand_pro_Jahr As Double, mittlere_Instandhaltungskosten_pro_Jahr As Double
    Private mittlere_Verwaltungskosten_pro_Jahr As Double
    Private net_Operating_Income_pro_Jahr As Double
    Private noi_pro_Monat As Double
    ''' <summary>
    ''' The summe_Barwerte fields hold present values of a per-period stream, and annuitaetsFaktor
    ''' turns each one back into a level amount per period.
    ''' </summary>
    Private annuitaetsFaktor As Double, summe_Barwerte_Mieten As Double, summe_Barwerte_Instandhaltung As Double
    Private summe_Barwerte_Verwaltung As Double
    Private kalkulationsZins As Double
    Private realZins_mit_Teuerung_Mieten As Double
    Private realZins_mit_Teuerung_Instandhaltung_und_Verwaltung As Double
    Private auswertung As Tool_III_Auswertung

    ''' <summary>
    ''' Every result is computed once here from the inputs and the LorraLia settings. A living area or
    ''' total cost of zero makes the Double divisions below yield Infinity or NaN rather than throw.
    ''' </summary>
    Sub New(ByVal gesKosten As Double, ByVal instKosten As Double, ByVal restNtzngsDauer As Double, ByVal erwLeerstand As Double, _
      ByVal mieteNachSan As Double, ByVal nachtrHerstellungskosten As Double, ByVal ekZins As Double)
        ' The extra refurbishment cost from LorraLia is added to gesKosten first, and every later
        ' figure, including the equity split and the weighted rate, derives from this total.
        gesamtKosten_fuer_alle_Wohneinheiten = gesKosten + getZusSanKosten()
        ek = gesamtKosten_fuer_alle_Wohneinheiten * getEigenkapitalAnteil()
        ' The loan is whatever the equity share leaves, so ek and the loan always add up to the
        ' total: a total of 100000 with share 0.3 gives 30000 and 70000.
        fkKredit_fuer_die_Massnahme = gesamtKosten_fuer_alle_Wohneinheiten - ek
        ' The loan is spread per unit of living area before the old debts are added.
        hypothekNeu = fkKredit_fuer_die_Massnahme / getWohnflaeche() + getAltschulden()
        erhaltungsAufwand = gesamtKosten_fuer_alle_Wohneinheiten - nachtrHerstellungskosten

        ' This is a weighted average of the equity rate and the loan rate by their shares of the
        ' total: share 0.3, ekZins 0.06 and loan rate 0.04 give 0.3*0.06 + 0.7*0.04 = 0.046. A
        ' total of zero makes both shares NaN.
        kalkulationsZins = ekZins * (ek / gesamtKosten_fuer_alle_Wohneinheiten) + getFremdkapitalZins() * (fkKredit_fuer_die_Massnahme / gesamtKosten_fuer_alle_Wohneinheiten)
        ' This is the capital recovery factor r/(1-(1+r)^-n). For r = 0.05 and n = 20, 1.05^20 ≈
        ' 2.653, so 0.05/(1-0.377) ≈ 0.0802. A rate of exactly zero gives 0/0 = NaN, not 1/n.
        annuitaetsFaktor = kalkulationsZins / (1.0 - 1.0 / (1.0 + kalkulationsZins) ^ restNtzngsDauer)
        ' The cost inflation is divided out rather than subtracted: with 0.046 and 2 % inflation,
        ' 1.046/1.02 - 1 ≈ 0.0255.
        realZins_mit_Teuerung_Instandhaltung_und_Verwaltung = (1.0 + kalkulationsZins) / (1.0 + getTeuerungInstUndVerwaltung()) - 1.0
        realZins_mit_Teuerung_Mieten = (1.0 + kalkulationsZins) / (1.0 + getTeuerungMietenReal()) - 1.0
        ' Financial.PV values n equal payments at the real rate, and the payment is passed
        ' negative so the result comes back positive. Discounting a constant amount at the real
        ' rate values a stream that grows with rent inflation.
        summe_Barwerte_Mieten = PV(realZins_mit_Teuerung_Mieten, restNtzngsDauer, -mieteNachSan)
        summe_Barwerte_Verwaltung = PV(realZins_mit_Teuerung_Instandhaltung_und_Verwaltung, restNtzngsDauer, _
        -getVerwaltungskosten())
        summe_Barwerte_Instandhaltung = PV(realZins_mit_Teuerung_Instandhaltung_und_Verwaltung, restNtzngsDauer, _
        -instKosten)
        ' Multiplying by the nominal annuity factor turns the growing stream into one level
        ' average, still in the per-area monthly units of mieteNachSan.
        mittlere_Kaltmiete_pro_Monat_ohne_Leerstand = annuitaetsFaktor * summe_Barwerte_Mieten
        ' erwLeerstand is a fraction, so 0.05 keeps 95 % of the rent.
        mittlere_Kaltmiete_pro_Monat_mit_Leerstand = mittlere_Kaltmiete_pro_Monat_ohne_Leerstand * (1.0 - erwLeerstand)
        ' Only the rent is scaled to the whole living area and twelve months. The two cost
        ' averages below enter the NOI in the units of instKosten and the administration cost
        ' setting.
        mittlere_Kaltmiete_inkl_Leerstand_pro_Jahr = mittlere_Kaltmiete_pro_Monat_mit_Leerstand * getWohnflaeche() * 12.0
        mittlere_Verwaltungskosten_pro_Jahr = annuitaetsFaktor * summe_Barwerte_Verwaltung
        mittlere_Instandhaltungskosten_pro_Jahr = annuitaetsFaktor * summe_Barwerte_Instandhaltung
        net_Operating_Income_pro_Jahr = mittlere_Kaltmiete_inkl_Leerstand_pro_Jahr - mittlere_Instandhaltungskosten_pro_Jahr _
        - mittlere_Verwaltungskosten_pro_Jahr
        ' Converts back to per area and month; this figure is shown only in ToString.
        noi_pro_Monat = net_Operating_Income_pro_Jahr / getWohnflaeche() / 12

        ' The NOI and the financing split feed the NPV values that getAuswertungEinzelnd later
        ' reads.
        auswertung = New Tool_III_Auswertung(restNtzngsDauer, net_Operating_Income_pro_Jahr, hypothekNeu, _
        ekZins, ek, gesamtKosten_fuer_alle_Wohneinheiten, fkKredit_fuer_die_Massnahme, erhaltungsAufwand, nachtrHerstellungskosten)

    End Sub

    ''' <summary>
    ''' Repeats the constructor's calculation step for step, so any formula change must be made in
    ''' both places. Because Tool_III is a Structure, calling this on a copy updates only that copy.
    ''' </summary>
    Public Sub daten_berechnen(ByVal gesKosten As Double, ByVal instKosten As Double, ByVal restNtzngsDauer As Double, ByVal erwLeerstand As Double, _
      ByVal mieteNachSan As Double, ByVal nachtrHerstellungskosten As Double, ByVal ekZins As Double)
        gesamtKosten_fuer_alle_Wohneinheiten = gesKosten + getZusSanKosten()
        ek = gesamtKosten_fuer_alle_Wohneinheiten * getEigenkapitalAnteil()
        fkKredit_fuer_die_Massnahme = gesamtKosten_fuer_alle_Wohneinheiten - ek
        hypothekNeu = fkKredit_fuer_die_Massnahme / getWohnflaeche() + getAltschulden()
        erhaltungsAufwand = gesamtKosten_fuer_alle_Wohneinheiten - nachtrHerstellungskosten

        kalkulationsZins = ekZins * (ek / gesamtKosten_fuer_alle_Wohneinheiten) + getFremdkapitalZins() * (fkKredit_fuer_die_Massnahme / gesamtKosten_fuer_alle_Wohneinheiten)
        annuitaetsFaktor = kalkulationsZins / (1.0 - 1.0 / (1.0 + kalkulationsZins) ^ restNtzngsDauer)
        realZins_mit_Teuerung_Instandhaltung_und_Verwaltung = (1.0 + kalkulationsZins) / (1.0 + getTeuerungInstUndVerwaltung()) - 1.0
        realZins_mit_Teuerung_Mieten = (1.0 + kalkulationsZins) / (1.0 + getTeuerungMietenReal()) - 1.0
        summe_Barwerte_Mieten = PV(realZins_mit_Teuerung_Mieten, restNtzngsDauer, -mieteNachSan)
        summe_Barwerte_Verwaltung = PV(realZins_mit_Teuerung_Instandhaltung_und_Verwaltung, restNtzngsDauer, _
        -getVerwaltungskosten())
        summe_Barwerte_Instandhaltung = PV(realZins_mit_Teuerung_Instandhaltung_und_Verwaltung, restNtzngsDauer, _
        -instKosten)
        mittlere_Kaltmiete_pro_Monat_ohne_Leerstand = annuitaetsFaktor * summe_Barwerte_Mieten
        mittlere_Kaltmiete_pro_Monat_mit_Leerstand = mittlere_Kaltmiete_pro_Monat_ohne_Leerstand * (1.0 - erwLeerstand)
        mittlere_Kaltmiete_inkl_Leerstand_pro_Jahr = mittlere_Kaltmiete_pro_Monat_mit_Leerstand * getWohnflaeche() * 12.0
        mittlere_Verwaltungskosten_pro_Jahr = annuitaetsFaktor * summe_Barwerte_Verwaltung
        mittlere_Instandhaltungskosten_pro_Jahr = annuitaetsFaktor * summe_Barwerte_Instandhaltung
        net_Operating_Income_pro_Jahr = mittlere_Kaltmiete_inkl_Leerstand_pro_Jahr - mittlere_Instandhaltungskosten_pro_Jahr _
        - mittlere_Verwaltungskosten_pro_Jahr
        noi_pro_Monat = net_Operating_Income_pro_Jahr / getWohnflaeche() / 12

        ' Updates the existing evaluation through its own daten_Berechnen instead of creating a
        ' new one as the constructor does.
        auswertung.daten_Berechnen(restNtzngsDauer, net_Operating_Income_pro_Jahr, hypothekNeu, _
           ekZins, ek, gesamtKosten_fuer_alle_Wohneinheiten, fkKredit_fuer_die_Massnahme, erhaltungsAufwand, nachtrHerstellungskosten)
    End Sub

    ''' <summary>
    ''' Lines are joined with vbCr alone, including after the last one, and CStr formats each number
    ''' with the current culture.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return " - Hypothek neu: " & CStr(hypothekNeu) & vbCr & _
" - Gesamtkosten für alle Wohneinheiten: " & CStr(gesamtKosten_fuer_alle_Wohneinheiten) & vbCr & _
" - FK-Kredit für die Mapnahme: " & CStr(fkKredit_fuer_die_Massnahme) & vbCr & _
" - EK: " & CStr(ek) & vbCr & _
" - Erhaltungsaufwand: " & CStr(erhaltungsAufwand) & vbCr & _
" - mittlere Kaltmiete pro Monat ohne Leerstand: " & CStr(mittlere_Kaltmiete_pro_Monat_ohne_Leerstand) & vbCr & _
" - mittlere Kaltmiete pro Monat inkl Leerstand: " & CStr(mittlere_Kaltmiete_pro_Monat_mit_Leerstand) & vbCr & _
" - mittlere Kaltmiete inkl Leerstand pro Jahr: " & CStr(mittlere_Kaltmiete_inkl_Leerstand_pro_Jahr) & vbCr & _
" - mittlere Instandhaltungskosten pro Jahr: " & CStr(mittlere_Instandhaltungskosten_pro_Jahr) & vbCr & _
" - mittlere Verwaltungskosten: " & CStr(mittlere_Verwaltungskosten_pro_Jahr) & vbCr & _
" - Net Operating Income: " & CStr(net_Operating_Income_pro_Jahr) & vbCr & _
" - NOI pro Monat: " & CStr(noi_pro_Monat) & vbCr & _
" - Annuitätsfaktor: " & CStr(annuitaetsFaktor) & vbCr & _
" - Summe Barwerte Mieten: " & CStr(summe_Barwerte_Mieten) & vbCr & _
" - Summe Barwerte Instandhaltung: " & CStr(summe_Barwerte_Instandhaltung) & vbCr & _
" - Summe Barwerte Verwaltung: " & CStr(summe_Barwerte_Verwaltung) & vbCr & _
" - Kalkulationszins (WACC): " & CStr(kalkulationsZins) & vbCr & _
" - Realzins mit Teuerung Mieten: " & CStr(realZins_mit_Teuerung_Mieten) & vbCr & _
" - Realzins mit Teuerung Instandhaltung und Verwaltung: " & CStr(realZins_mit_Teuerung_Instandhaltung_und_Verwaltung) & vbCr
    End Function

    ''' <summary>
    ''' nummer 1 gives the NPV before tax and 2 gives it after tax, both rounded to whole units with
    ''' Math.Round's default banker's rounding, so 2.5 becomes 2. Any other number falls through the
    ''' Select and returns 0.
    ''' </summary>
    Public Function getAuswertungEinzelnd(ByVal nummer As Integer) As Double
        Dim ubergabeValue As Double
        Select Case nummer
            Case 1
                ubergabeValue = Math.Round(auswertung.getNPV_vor_Steuern(), 0)
            Case 2
                ubergabeValue = Math.Round(auswertung.getNPV_nach_Steuern(), 0)
        End Select
        Return ubergabeValue
    End Function

    ''' <summary>
    ''' Each call reads the current value from LorraLia. A setting changed between construction and
    ''' daten_berechnen therefore changes the results.
    ''' </summary>
    Public Function getWohnflaeche() As Double
        Return LorraLia.getWohnflaeche()
    End Function
    Public Function getReferenzverbrauch() As Double
        Return LorraLia.getReferenzverbrauch()
    End Function
    Public Function getUmrechnungsFaktor() As Double
        Return LorraLia.getUmrechnungsFaktor()
    End Function
    Public Function getEnergiepreisHeute() As Double
        Return LorraLia.getEnergiepreisHeute()
    End Function
    Public Function getCO2Faktor() As Double
        Return LorraLia.getCO2Faktor()
    End Function
    Public Function getAnnuitaetenFaktor_Real() As Double
        Return LorraLia.getAnnuitaetenFaktor_Real()
    End Function
    Public Function getRealZinsBeiRealenEnergiepreissteigerungen() As Double
        Return LorraLia.getRealZinsBeiRealenEnergiepreissteigerungen()
    End Function
    Public Function getBetrachtungszeitraum() As Double
        Return LorraLia.getBetrachtungszeitraum()
    End Function
    Public Function getBarWertDerEinsparung() As Double
        Return LorraLia.getBarWertDerEinsparung()
    End Function
    Public Function getInflationNominal() As Double
        Return LorraLia.getInflationNominal()
    End Function
    Public Function getTeuerungEnergieNominal() As Double
        Return LorraLia.getTeuerungEnergieNominal()
    End Function
    Public Function getKalkulationszinsNominal() As Double
        Return LorraLia.getKalkulationszinsNominal()
    End Function
    Public Function getKalkulationsZins_Real() As Double
        Return LorraLia.getKalkulationsZins_Real()
    End Function
    Public Function getTeurungEnergie_Real() As Double
        Return LorraLia.getTeurungEnergie_Real()
    End Function
    Public Function getAlteMiete() As Double
        Return LorraLia.getAlteMiete()
    End Function
    Public Function getMieteWuchergrenzeM2() As Double
        Return LorraLia.getMieteWuchergrenzeM2()
    End Function
    Public Function getTeuerungMietenNominal() As Double
        Return LorraLia.getTeuerungMietenNominal()
    End Function
    Public Function getSteuersatz() As Double
        Return LorraLia.getSteuersatz()
    End Function
    ''' <summary>
    ''' Both calculation paths add this to gesKosten.
    ''' </summary>
    Public Function getZusSanKosten() As Double
        Return LorraLia.getZusSanKosten()
    End Function
    Public Function getEigenkapitalAnteil() As Double
        Return LorraLia.getEigenkapitalAnteil()
    End Function
    Public Function getAltschulden() As Double
        Return LorraLia.getAltschulden()
    End Function
    Public Function getFremdkapitalZins() As Double
        Return LorraLia.getFremdkapitalZins()
    End Function
    Public Function getTeuerungInstUndVerwaltung() As Double
        Return LorraLia.getTeuerungInstUndVerwaltung()
    End Function
    Public Function getVerwaltungskosten() As Double
        Return LorraLia.getVerwaltungskosten()
    End Function
    Public Function getTeuerungMietenReal() As Double
        Return LorraLia.getTeuerungMietenReal()
    End Function
End Structure
