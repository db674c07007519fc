' Values a refurbishment measure from annual net operating income, loan data and equity data, as
' net present values of the equity return. The constructor passes everything to daten_Berechnen,
' which fills the scalar fields and the per-year arrays in a fixed order. Area, loan interest rate
' and depreciation rate are read from LorraLia through the getter wrappers at the end of the
' class. printIt shows the stored values in message boxes, and the two NPV getters return the
' final results. Both depend on daten_Berechnen having run.
Imports LorraLia.LorraLia

Public Class Tool_III_Auswertung

#Region "Membervariables"
    ''' <summary>
    ''' Most figures come in VS and NS pairs. The NS side carries a 25% profit tax and the VS side a
    ''' 0% rate.
    ''' </summary>
    Private nettoMietertrag_pro_Jahr_VS As Double
    Private nettoMietertrag_pro_Jahr_NS As Double
    Private annuitaetische_Zahlungen_FK_VS As Double
    Private annuitaetische_Zahlungen_FK_NS As Double
    Private steuern_pro_Jahr_VS As Double
    Private steuern_pro_Jahr_NS As Double
    Private Annuitaetische_Zahlungen_EK_VS As Double
    Private Annuitaetische_Zahlungen_EK_NS As Double
    Private barwert_der_Rueckfluesse_EK_VS As Double
    Private barwert_der_Rueckfluesse_EK_NS As Double
    Private barwert_FK_VS As Double
    Private barwert_FK_NS As Double
    Private wert_Immobilien_VS As Double
    Private wert_Immobilien_NS As Double
    Private wAAC_VS As Double
    Private barwert_Zinszahlungen_NS As Double
    Private annuitaetenFaktor_NS As Double
    Private mittlere_annuitaetische_Zinsen_NS As Double
    Private barwert_Sofortabschreibung_Erhaltungsaufwand_NS As Double
    Private mittlere_Annuitaetische_Sofortabschreibung_NS As Double
    Private steuerbemessungsgrundlage_NS As Double
    Private gewinnsteuersatz_VS As Double
    Private gewinnsteuersatz_NS As Double
    ''' <summary>
    ''' Per-year arrays share one length: the remaining useful life in years. Index 0 is the first
    ''' year.
    ''' </summary>
    Private zinsZahlung() As Double
    Private tilgung() As Double
    Private kredit_Nach_Tilgung() As Double
    Private barwert_Zinsen() As Double
    Private buchwert() As Double
    Private barwertAFA() As Double
    Private afa As Double
    Private annuitaet As Double
    Private barwert_Erhaltungsaufwand As Double
    Private steuerHebesatz_x_Barwert_Invest As Double
    Private nPV_vor_Steuern As Double
    Private nPV_nach_Steuern As Double
#End Region

    ''' <summary>
    ''' All work happens in daten_Berechnen, so a new instance is fully computed as soon as it is
    ''' constructed.
    ''' </summary>
    Public Sub New(ByVal restNtzgDauer As Double, ByVal noiProJahr As Double, _
              ByVal hypothekNeu As Double, ByVal ekZins As Double, _
              ByVal ek As Double, ByVal gesKostenFueAlleWE As Double, _
              ByVal fkKreditFuerMassnahme As Double, ByVal erhaltungsAufwand As Double, _
              ByVal nachtrHerstelngsKost As Double)

        daten_Berechnen(restNtzgDauer, noiProJahr, hypothekNeu, ekZins, _
                        ek, gesKostenFueAlleWE, fkKreditFuerMassnahme, erhaltungsAufwand, _
                        nachtrHerstelngsKost)
    End Sub

    ''' <summary>
    ''' Can be called again to recompute with new inputs. Every array is re-dimensioned and every
    ''' field is overwritten, and LorraLia values are read again.
    ''' </summary>
    Public Sub daten_Berechnen(ByVal restNtzgDauer As Double, ByVal noiProJahr As Double, _
              ByVal hypothekNeu As Double, ByVal ekZins As Double, _
              ByVal ek As Double, ByVal gesKostenFueAlleWE As Double, _
              ByVal fkKreditFuerMassnahme As Double, ByVal erhaltungsAufwand As Double, _
              ByVal nachtrHerstelngsKost As Double)

        ' restNtzgDauer is used as the year count, so it must be at least 1. With 0 the arrays are
        ' empty and the first-year assignment in alles_berechnen throws.
        ReDim zinsZahlung(restNtzgDauer - 1)
        ReDim kredit_Nach_Tilgung(restNtzgDauer - 1)
        ReDim tilgung(restNtzgDauer - 1)
        ReDim barwert_Zinsen(restNtzgDauer - 1)
        ReDim barwertAFA(restNtzgDauer - 1)
        ReDim buchwert(restNtzgDauer - 1)

        nettoMietertrag_pro_Jahr_VS = noiProJahr
        nettoMietertrag_pro_Jahr_NS = nettoMietertrag_pro_Jahr_VS

        ' Loan principal is the area from LorraLia times hypothekNeu, read as an amount per area
        ' unit.
        barwert_FK_VS = getWohnflaeche() * hypothekNeu
        barwert_FK_NS = barwert_FK_VS

        ' Pmt is given a negative present value so that it returns a positive yearly payment. For
        ' example, 1000 at 5% over 2 years gives 537.80 per year.
        annuitaetische_Zahlungen_FK_VS = Pmt(getFremdkapitalZins(), restNtzgDauer, -barwert_FK_VS)
        annuitaetische_Zahlungen_FK_NS = annuitaetische_Zahlungen_FK_VS

        ' Weighted capital rate: each rate is weighted by its share of total cost. With ek 40,
        ' loan 60, total 100, ekZins 0.08 and loan rate 0.05, the result is 0.032 + 0.03 = 0.062.
        ' A total cost of 0 yields Infinity or NaN, not an exception.
        wAAC_VS = ekZins * (ek / gesKostenFueAlleWE) + getFremdkapitalZins() * (fkKreditFuerMassnahme / gesKostenFueAlleWE)
        ' Capital recovery factor, which spreads a present value evenly over the years. With a
        ' rate of 0.1 over 2 years it is 0.1 / (1 - 1/1.21) ≈ 0.5762. A rate of 0 gives 0/0 = NaN.
        annuitaetenFaktor_NS = wAAC_VS / (1 - 1 / ((1 + wAAC_VS) ^ restNtzgDauer)) '2. Zeile
        barwert_Sofortabschreibung_Erhaltungsaufwand_NS = erhaltungsAufwand / ((1 + wAAC_VS) ^ 1) '3. Zeile
        ' Must be set before alles_berechnen, because the repayment schedule subtracts this
        ' annuity from each year's interest.
        annuitaet = annuitaetische_Zahlungen_FK_VS

        alles_berechnen(fkKreditFuerMassnahme, getFremdkapitalZins())
        barwertZinsen_berechnen(wAAC_VS)
        Dim summe As Double = 0
        Dim i As Integer
        ' Sums the discounted interest of every year into one present value. That sum is then
        ' annualized with the factor above.
        For i = 0 To barwert_Zinsen.GetUpperBound(0)
            summe = summe + barwert_Zinsen(i)
        Next
        barwert_Zinszahlungen_NS = summe

        mittlere_Annuitaetische_Sofortabschreibung_NS = annuitaetenFaktor_NS * barwert_Sofortabschreibung_Erhaltungsaufwand_NS
        mittlere_annuitaetische_Zinsen_NS = barwert_Zinszahlungen_NS * annuitaetenFaktor_NS
        afa = nachtrHerstelngsKost * getAFA()
        ' The tax base can become negative. It is not clamped, so the NS tax then turns negative
        ' and raises the NS equity flow.
        steuerbemessungsgrundlage_NS = nettoMietertrag_pro_Jahr_VS - mittlere_annuitaetische_Zinsen_NS - _
                                       (afa + mittlere_Annuitaetische_Sofortabschreibung_NS)
        gewinnsteuersatz_VS = 0
        gewinnsteuersatz_NS = 0.25

        ' With gewinnsteuersatz_VS at 0, this product is always 0 whatever the bracket holds.
        steuern_pro_Jahr_VS = (nettoMietertrag_pro_Jahr_VS - _
                               (getAFA() + mittlere_Annuitaetische_Sofortabschreibung_NS) - _
                                mittlere_annuitaetische_Zinsen_NS) * gewinnsteuersatz_VS

        steuern_pro_Jahr_NS = steuerbemessungsgrundlage_NS * gewinnsteuersatz_NS

        Annuitaetische_Zahlungen_EK_VS = nettoMietertrag_pro_Jahr_VS - annuitaetische_Zahlungen_FK_VS
        Annuitaetische_Zahlungen_EK_NS = nettoMietertrag_pro_Jahr_VS - annuitaetische_Zahlungen_FK_VS - steuern_pro_Jahr_NS
        ' PV with a negative payment returns a positive present value of the yearly equity flow
        ' over the remaining years, discounted at ekZins.
        barwert_der_Rueckfluesse_EK_VS = PV(ekZins, restNtzgDauer, -Annuitaetische_Zahlungen_EK_VS)
        barwert_der_Rueckfluesse_EK_NS = PV(ekZins, restNtzgDauer, -Annuitaetische_Zahlungen_EK_NS)
        wert_Immobilien_VS = barwert_FK_VS + barwert_der_Rueckfluesse_EK_VS
        wert_Immobilien_NS = barwert_FK_NS + barwert_der_Rueckfluesse_EK_NS

        ' Both calls need afa, which is assigned above, so they have to stay after that
        ' assignment.
        barWertAfa_berechnen()
        Buchwert_berechnen(nachtrHerstelngsKost)

        barwert_Erhaltungsaufwand = erhaltungsAufwand / ((1 + wAAC_VS) ^ 1)
        steuerHebesatz_x_Barwert_Invest = barwert_Erhaltungsaufwand * gewinnsteuersatz_NS
        ' The NPV is the discounted equity return minus the equity invested.
        nPV_vor_Steuern = barwert_der_Rueckfluesse_EK_VS - ek
        nPV_nach_Steuern = barwert_der_Rueckfluesse_EK_NS - ek
    End Sub

    ''' <summary>
    ''' Builds the repayment schedule at a constant annuity. In each year, interest comes from the
    ''' previous year's remaining balance, and repayment is the annuity minus that interest.
    ''' Example: 1000 at 5% with annuity 537.80. Year 1 has interest 50, repayment 487.80 and
    ''' balance 512.20. Year 2 has interest 25.61 and repayment 512.19, leaving a balance of about
    ''' 0.
    ''' </summary>
    Private Sub alles_berechnen(ByVal fkKreditfuerMassnahme As Double, ByVal fremdKapitalZins As Double)

        Dim i As Integer
        'Für zinszahlung (buchwert, zinssatz) im ersten Jahr ist der Buchwert gleich dem Kreditfür Maßnahme
        'FORMEL: (Buchwert - Annuität_Jahr(x_1)) * Zinssatz
        zinsZahlung(0) = fkKreditfuerMassnahme * fremdKapitalZins
        tilgung(0) = annuitaet - zinsZahlung(0)
        kredit_Nach_Tilgung(0) = fkKreditfuerMassnahme - tilgung(0)

        'Ab zweitem Jahr: neue Kreditsumme nach Tilgung im ersten Jahr ist Kreditsumme
        For i = 1 To zinsZahlung.GetUpperBound(0)
            ' Uses the balance left after the previous year's repayment, so the loop must run in
            ' ascending order.
            zinsZahlung(i) = kredit_Nach_Tilgung(i - 1) * fremdKapitalZins
            tilgung(i) = annuitaet - zinsZahlung(i)
            kredit_Nach_Tilgung(i) = kredit_Nach_Tilgung(i - 1) - tilgung(i)
        Next i
    End Sub

    ''' <summary>
    ''' Discounts year i's interest by i + 1 periods, because index 0 is paid at the end of the
    ''' first year.
    ''' </summary>
    Private Sub barwertZinsen_berechnen(ByVal waac As Double)
        Dim i As Integer
        For i = 0 To barwert_Zinsen.GetUpperBound(0)
            'FORMEL: Zinszahlung/((1 + waac) hoch x^)
            barwert_Zinsen(i) = zinsZahlung(i) / ((1 + waac) ^ (i + 1))
        Next i
    End Sub

    Private Sub barWertAfa_berechnen()
        Dim i As Integer
        ' Discounts the same yearly depreciation amount once per year at the weighted rate, using
        ' the same i + 1 exponent.
        For i = 0 To barwertAFA.GetUpperBound(0)
            'Formel AFA/((1+wAAC) hoch x^)
            barwertAFA(i) = afa / ((1 + wAAC_VS) ^ (i + 1))
        Next i
    End Sub

    Private Sub Buchwert_berechnen(ByVal nachtraegliche_Herstellungskosten As Double)

        Dim i As Integer
        ' Book value starts at the subsequent construction cost and falls by afa each year. It is
        ' not floored at zero.
        buchwert(0) = nachtraegliche_Herstellungskosten
        For i = 1 To buchwert.GetUpperBound(0)
            buchwert(i) = buchwert(i - 1) - afa
        Next
    End Sub

    ''' <summary>
    ''' Needs the arrays filled by daten_Berechnen. Each value gets its own message box.
    ''' </summary>
    Public Sub printIt()
        MsgBox("Nettomietertrag p.a. VS: " & nettoMietertrag_pro_Jahr_VS)
        MsgBox("Nettomietertrag p.a. NS: " & nettoMietertrag_pro_Jahr_NS)
        MsgBox("Reinertrag p.a. zur Bedienung FK VS: " & annuitaetische_Zahlungen_FK_VS)
        MsgBox("Reinertrag p.a. zur Bedienung FK NS: " & annuitaetische_Zahlungen_FK_NS)
        MsgBox("Steuern p.a. VS: " & steuern_pro_Jahr_VS)
        MsgBox("Steuern p.a. NS: " & steuern_pro_Jahr_NS)
        MsgBox("Reinertrag p.a. zur Bedienung EK VS: " & Annuitaetische_Zahlungen_EK_VS)
        MsgBox("Reinertrag p.a. zur Bedienung EK NS: " & Annuitaetische_Zahlungen_EK_NS)
        MsgBox("Barwert der Rückflüsse EK VS: " & barwert_der_Rueckfluesse_EK_VS)
        MsgBox("Barwert der Rückflüsse EK NS: " & barwert_der_Rueckfluesse_EK_NS)
        MsgBox("Barwert(FK) VS: " & barwert_FK_VS)
        MsgBox("Barwert(FK) NS: " & barwert_FK_NS)
        MsgBox("Wert Immobilien VS: " & wert_Immobilien_VS)
        MsgBox("Wert Immobilien NS: " & wert_Immobilien_NS)
        MsgBox("WAAC VS: " & wAAC_VS)
        MsgBox("Barwert Zinszahlungen NS: " & barwert_Zinszahlungen_NS)
        MsgBox("Annuitätenfaktor NS: " & annuitaetenFaktor_NS)
        MsgBox("Mittlere annuitaetische Zinsen NS: " & mittlere_annuitaetische_Zinsen_NS)
        MsgBox("Barwert Sofortabschreibung Erhaltungsaufwand NS: " & barwert_Sofortabschreibung_Erhaltungsaufwand_NS)
        MsgBox("Mittlere Annuitaetische Sofortabschreibung NS: " & mittlere_Annuitaetische_Sofortabschreibung_NS)
        MsgBox("Steuerbemessungsgrundlage NS: " & steuerbemessungsgrundlage_NS)
        MsgBox("Steuerzahlung p.a. VS: " & steuern_pro_Jahr_VS)
        MsgBox("Steuerzahlung p.a. NS: " & steuern_pro_Jahr_NS)
        MsgBox("Gewinnsteuersatz VS: " & gewinnsteuersatz_VS)
        MsgBox("Gewinnsteuersatz NS: " & gewinnsteuersatz_NS)

        'Zinszahlung
        Dim i As Integer
        Dim ausgabe As String
        For i = 0 To zinsZahlung.GetUpperBound(0)
            ' ausgabe starts as Nothing, which concatenation treats as an empty string. Later
            ' sections reset it to "" explicitly.
            ausgabe = ausgabe & zinsZahlung(i) & vbCr
        Next
        MsgBox("ZinsZahlung:" & vbCr & ausgabe)

        'Tilgung
        ausgabe = ""
        For i = 0 To tilgung.GetUpperBound(0)
            ausgabe = ausgabe & tilgung(i) & vbCr
        Next
        MsgBox("Tilgung:" & vbCr & ausgabe)

        MsgBox("Annuität: " & annuitaet)

        'Kredit nach Tilgung
        ausgabe = ""
        For i = 0 To kredit_Nach_Tilgung.GetUpperBound(0)
            ausgabe = ausgabe & kredit_Nach_Tilgung(i) & vbCr
        Next
        MsgBox("Kredit nach Tilgung:" & vbCr & ausgabe)

        'Barwert Zinsen
        ausgabe = ""
        For i = 0 To barwert_Zinsen.GetUpperBound(0)
            ausgabe = ausgabe & barwert_Zinsen(i) & vbCr
        Next
        MsgBox("Barwert Zinsen:" & vbCr & ausgabe)

        MsgBox("AFA: " & afa)

        'Buchwert
        ausgabe = ""
        For i = 0 To buchwert.GetUpperBound(0)
            ausgabe = ausgabe & buchwert(i) & vbCr
        Next
        MsgBox("Buchwert:" & vbCr & ausgabe)

        'Barwert AFA
        ausgabe = ""
        For i = 0 To barwertAFA.GetUpperBound(0)
            ausgabe = ausgabe & barwertAFA(i) & vbCr
        Next
        MsgBox("Barwert AFA:" & vbCr & ausgabe)

        MsgBox("Barwert Erhaltungsaufwand: " & barwert_Erhaltungsaufwand)
        MsgBox("Steuerhebesatz * Barwert Invest: " & steuerHebesatz_x_Barwert_Invest)
    End Sub

    Public Function getNPV_nach_Steuern() As Double
        Return nPV_nach_Steuern
    End Function

    Public Function getNPV_vor_Steuern() As Double
        Return nPV_vor_Steuern
    End Function


#Region "Werte_aus_Hauptdialog_Holen"

    ''' <summary>
    ''' These wrappers read the current main-dialog values at calculation time. Later changes there
    ''' take effect only when daten_Berechnen runs again.
    ''' </summary>
    Public Function getWohnflaeche() As Double
        Return LorraLia.getWohnflaeche()
    End Function

    Public Function getFremdkapitalZins() As Double
        Return LorraLia.getFremdkapitalZins()
    End Function

    Public Function getAFA() As Double
        Return LorraLia.getAFA()
    End Function

#End Region

End Class
