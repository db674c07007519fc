' Projects old and new yearly rent per m² over a period and discounts their difference to a
' capital value, counting the investment per m² at time zero. Each berechnung_ entry point resizes
' every array to betrZeitraum years, then fills them in order: old rent, new rent and yearly
' difference, plus tax and after-tax income in the taxed variants. The variants differ in whether
' tax applies and in how the new rent develops: it is either held until the old rent catches up or
' grown from a new-lease rent. getKapitalWert and the printIt_ message boxes read what the last
' call left.
Option Strict On

Public Structure Tool_II_Steuer_Auswertung
    Private investitionProQm As Double 'Die Investition muss pro Qm errechnet werden, da der Betrag, welcher sich aus der zukunftsberechnuing ergibt, auch pro qm gilt.
    Private abschreibungsJahre As Integer
    Private abschreibungInvestition As Double 'müsste dann aber auf das ganze Haus angerechnet werden, wenn man Investition mit pro Qm rechnet.
    Private alteJahresmiete() As Double
    Private neueJahresmiete() As Double
    Private mehrertragJaehlich() As Double
    Private einsparung_kg_CO2_pro_qm() As Double
    Private steuern() As Double
    Private mehrertragNachSteuern() As Double
    Private kapitalWert_zus_Miete As Double
    Private kapitalWert_gesamt_pro_Qm As Double 'Die Investition muss pro Qm errechnet werden, da der Betrag, welcher sich aus der zukunftsberechnuing ergibt, auch pro qm gilt.
    Private kapitalWert_gesamt As Double

    ''' <summary>
    ''' The argument is ignored, and the arrays stay Nothing until a berechnung_ call sizes them, so
    ''' the print methods need one first.
    ''' </summary>
    Sub New(ByVal betrZeitraum As Double)

    End Sub

    Sub berechnung_Ohne_Steuern(ByVal betrZeitraum As Integer, ByVal gesKosten As Double, ByVal sowiKosten As Double, _
    ByVal wohnFl As Double, _
    ByVal energBedMKostPrQm As Double, ByVal alteMietePrQm As Double, ByVal teuerMietNom As Double, _
    ByVal neueMieteProQm2BestMV As Double, ByVal kalkZins_nom As Double)
        ' ReDim x(betrZeitraum - 1) gives betrZeitraum entries. With betrZeitraum 0 the arrays are
        ' empty, and writing index 0 in alteJahresmiete_berechnen throws IndexOutOfRangeException.
        ReDim alteJahresmiete(betrZeitraum - 1)
        ReDim neueJahresmiete(betrZeitraum - 1)
        ReDim mehrertragJaehlich(betrZeitraum - 1)
        ReDim einsparung_kg_CO2_pro_qm(betrZeitraum - 1)
        ReDim steuern(betrZeitraum - 1)
        ReDim mehrertragNachSteuern(betrZeitraum - 1)
        ' When the two costs are equal, the total cost is spread over the living area; otherwise
        ' the per-m² cost is used as given. The sign is negative because this is an outflow, and
        ' wohnFl 0 gives -Infinity or NaN.
        If gesKosten = sowiKosten Then 'Nur als Notlösung
            investitionProQm = -gesKosten / wohnFl
        Else
            investitionProQm = -energBedMKostPrQm
        End If


        ' The order matters because the new rent compares against alteJahresmiete, and the
        ' difference reads both arrays.
        alteJahresmiete_berechnen(alteMietePrQm, teuerMietNom)
        neueJahresmiete_berechnen(neueMieteProQm2BestMV)
        mehrErtragJaehrlich_berechnen()
        ' Financial.NPV discounts the first entry by a full period, while the investment added
        ' next stays undiscounted. At 5 %, an extra 12 in each of two years gives 12/1.05 +
        ' 12/1.1025 ≈ 22.31.
        kapitalWert_zus_Miete = NPV(kalkZins_nom, mehrertragJaehlich)
        kapitalWert_gesamt_pro_Qm = investitionProQm + kapitalWert_zus_Miete
        kapitalWert_gesamt = kapitalWert_gesamt_pro_Qm * wohnFl
    End Sub

    Sub berechnung_Mit_Steuern(ByVal betrZeitraum As Integer, ByVal gesKosten As Double, ByVal sowiKosten As Double, _
    ByVal wohnFl As Double, _
    ByVal energBedMKostPrQm As Double, ByVal alteMietePrQm As Double, ByVal teuerMietNom As Double, _
    ByVal neueMietProQm2BestMV As Double, ByVal steuerSatz As Double, ByVal kalkZins_nom As Double)

        ReDim alteJahresmiete(betrZeitraum - 1)
        ReDim neueJahresmiete(betrZeitraum - 1)
        ReDim mehrertragJaehlich(betrZeitraum - 1)
        ReDim einsparung_kg_CO2_pro_qm(betrZeitraum - 1)
        ReDim steuern(betrZeitraum - 1)
        ReDim mehrertragNachSteuern(betrZeitraum - 1)
        ' With one depreciation year, the whole investment is written off in the first year.
        abschreibungsJahre = 1
        If gesKosten = sowiKosten Then
            investitionProQm = -gesKosten / wohnFl
        Else
            investitionProQm = -energBedMKostPrQm
        End If

        alteJahresmiete_berechnen(alteMietePrQm, teuerMietNom)
        neueJahresmiete_berechnen(neueMietProQm2BestMV)
        mehrErtragJaehrlich_berechnen()

        ' Negative like investitionProQm, so it lowers the first year's taxable income.
        abschreibungInvestition = investitionProQm / abschreibungsJahre
        steuern_berechnen(steuerSatz)
        mehrErtragNachSteuern_berechnen()

        kapitalWert_zus_Miete = NPV(kalkZins_nom, mehrertragNachSteuern)
        kapitalWert_gesamt_pro_Qm = investitionProQm + kapitalWert_zus_Miete
        kapitalWert_gesamt = kapitalWert_gesamt_pro_Qm * wohnFl
    End Sub

    ''' <summary>
    ''' Same as berechnung_Mit_Steuern, except that the new rent grows yearly from the new-lease
    ''' rent instead of being held.
    ''' </summary>
    Sub berechnung_Mit_Steuern_NV(ByVal betrZeitraum As Integer, ByVal gesKosten As Double, ByVal sowiKosten As Double, _
    ByVal wohnFl As Double, _
    ByVal energBedMKostPrQm As Double, ByVal alteMietePrQm As Double, ByVal teuerMietNom As Double, _
    ByVal neueMietProNeuvVerm As Double, ByVal steuerSatz As Double, ByVal kalkZins_nom As Double)

        ReDim alteJahresmiete(betrZeitraum - 1)
        ReDim neueJahresmiete(betrZeitraum - 1)
        ReDim mehrertragJaehlich(betrZeitraum - 1)
        ReDim einsparung_kg_CO2_pro_qm(betrZeitraum - 1)
        ReDim steuern(betrZeitraum - 1)
        ReDim mehrertragNachSteuern(betrZeitraum - 1)
        abschreibungsJahre = 1
        If gesKosten = sowiKosten Then
            investitionProQm = -gesKosten / wohnFl
        Else
            investitionProQm = -energBedMKostPrQm
        End If

        alteJahresmiete_berechnen(alteMietePrQm, teuerMietNom)
        neueJahresmiete_berechnen(neueMietProNeuvVerm, teuerMietNom)
        mehrErtragJaehrlich_berechnen()

        abschreibungInvestition = investitionProQm / abschreibungsJahre
        steuern_berechnen(steuerSatz)
        mehrErtragNachSteuern_berechnen()

        kapitalWert_zus_Miete = NPV(kalkZins_nom, mehrertragNachSteuern)
        kapitalWert_gesamt_pro_Qm = investitionProQm + kapitalWert_zus_Miete
        kapitalWert_gesamt = kapitalWert_gesamt_pro_Qm * wohnFl
    End Sub

    ''' <summary>
    ''' Year 0 is twelve times the monthly rent, and each later year grows by the nominal rate: 5 at
    ''' 2 % gives 60, 61.2, 62.424.
    ''' </summary>
    Sub alteJahresmiete_berechnen(ByVal alteMiete As Double, ByVal teuerung_Miete_nominal As Double)
        alteJahresmiete(0) = alteMiete * 12.0
        For i As Integer = 1 To alteJahresmiete.GetUpperBound(0)
            alteJahresmiete(i) = alteJahresmiete(i - 1) * (1.0 + teuerung_Miete_nominal)
        Next
    End Sub

    ''' <summary>
    ''' Holds the first year's rent while it exceeds that year's old rent, then follows the old
    ''' rent. A new 6 (72 a year) against an old 60 at 2 % stays 72 through year 9 (old 71.71) and
    ''' becomes 73.14 in year 10. alteJahresmiete must be filled first.
    ''' </summary>
    Sub neueJahresmiete_berechnen(ByVal neueMieteProQmBestMV As Double)
        neueJahresmiete(0) = neueMieteProQmBestMV * 12.0
        For i As Integer = 1 To neueJahresmiete.GetUpperBound(0)
            If neueJahresmiete(0) > alteJahresmiete(i) Then
                neueJahresmiete(i) = neueJahresmiete(i - 1)
            Else
                neueJahresmiete(i) = alteJahresmiete(i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Grows the new-lease rent every year by the nominal rate, without regard to the old rent.
    ''' </summary>
    Sub neueJahresmiete_berechnen(ByVal neueMieteProQmNeuvermierung As Double, ByVal teuerungMietenNominal As Double)
        neueJahresmiete(0) = neueMieteProQmNeuvermierung * 12.0
        For i As Integer = 1 To neueJahresmiete.GetUpperBound(0)
            neueJahresmiete(i) = neueJahresmiete(i - 1) * (1 + teuerungMietenNominal)
        Next
    End Sub

    Sub mehrErtragJaehrlich_berechnen()
        For i As Integer = 0 To mehrertragJaehlich.GetUpperBound(0)
            mehrertragJaehlich(i) = neueJahresmiete(i) - alteJahresmiete(i)
        Next
    End Sub

    Sub mehrErtragNachSteuern_berechnen()
        For i As Integer = 0 To mehrertragNachSteuern.GetUpperBound(0)
            mehrertragNachSteuern(i) = mehrertragJaehlich(i) - steuern(i)
        Next
    End Sub

    ''' <summary>
    ''' Only year 0 includes the depreciation, so abschreibungInvestition must be set before this
    ''' call. Income 12 with depreciation -100 at 30 % gives (12 - 100) * 0.3 = -26.4, a negative
    ''' tax that raises after-tax income.
    ''' </summary>
    Sub steuern_berechnen(ByVal steuersatz As Double)
        steuern(0) = (mehrertragJaehlich(0) + abschreibungInvestition) * steuersatz
        For i As Integer = 1 To steuern.GetUpperBound(0)
            steuern(i) = mehrertragJaehlich(i) * steuersatz
        Next
    End Sub

    ''' <summary>
    ''' Each message box blocks until dismissed. The tax arrays are left out because the untaxed
    ''' path leaves them at zero.
    ''' </summary>
    Sub printIt_OS()
        MsgBox("Investtion pro qm: " & CStr(investitionProQm))

        ' ausgabe starts as Nothing, which VB string concatenation treats as empty.
        Dim ausgabe As String
        For i As Integer = 0 To alteJahresmiete.GetUpperBound(0)
            ausgabe = ausgabe & CStr(alteJahresmiete(i)) & vbCr
        Next
        MsgBox("alteJahresmiete:" & vbCr & ausgabe)
        ausgabe = ""

        For i As Integer = 0 To neueJahresmiete.GetUpperBound(0)
            ausgabe = ausgabe & CStr(neueJahresmiete(i)) & vbCr
        Next
        MsgBox("neueJahresmiete:" & vbCr & ausgabe)
        ausgabe = ""

        For i As Integer = 0 To mehrertragJaehlich.GetUpperBound(0)
            ausgabe = ausgabe & CStr(mehrertragJaehlich(i)) & vbCr
        Next
        MsgBox("Mehrertrag jährlich:" & vbCr & ausgabe)
        'kein steuern

        MsgBox("Kapitalwert zus. Miete: " & CStr(kapitalWert_zus_Miete))
        MsgBox("Kapitalwert gesamt pro m²: " & CStr(kapitalWert_gesamt_pro_Qm))
        MsgBox("Kapitalwert gesamt: " & CStr(kapitalWert_gesamt))
    End Sub

    Sub printIt_MS()
        MsgBox("Abschreibungsjahre: " & CStr(abschreibungsJahre))
        MsgBox("Investtion pro qm: " & CStr(investitionProQm))

        Dim ausgabe As String

        For i As Integer = 0 To alteJahresmiete.GetUpperBound(0)
            ausgabe = ausgabe & CStr(alteJahresmiete(i)) & vbCr
        Next
        MsgBox("alteJahresmiete:" & vbCr & ausgabe)
        ausgabe = ""

        For i As Integer = 0 To neueJahresmiete.GetUpperBound(0)
            ausgabe = ausgabe & CStr(neueJahresmiete(i)) & vbCr
        Next
        MsgBox("neueJahresmiete:" & vbCr & ausgabe)
        ausgabe = ""

        For i As Integer = 0 To mehrertragJaehlich.GetUpperBound(0)
            ausgabe = ausgabe & CStr(mehrertragJaehlich(i)) & vbCr
        Next
        MsgBox("Mehrertrag jährlich:" & vbCr & ausgabe)
        ausgabe = ""

        MsgBox("Abschreibung Investition: " & CStr(abschreibungInvestition))

        For i As Integer = 0 To steuern.GetUpperBound(0)
            ausgabe = ausgabe & CStr(steuern(i)) & vbCr
        Next
        MsgBox("Steuern:" & vbCr & ausgabe)
        ausgabe = ""

        For i As Integer = 0 To mehrertragNachSteuern.GetUpperBound(0)
            ausgabe = ausgabe & CStr(mehrertragNachSteuern(i)) & vbCr
        Next
        MsgBox("Mehrertrag nach Steuern:" & vbCr & ausgabe)
        ausgabe = ""

        MsgBox("Kapitalwert zus. Miete nach Steuern: " & CStr(kapitalWert_zus_Miete))
        MsgBox("Kapitalwert gesamt pro m²: " & CStr(kapitalWert_gesamt_pro_Qm))
        MsgBox("Kapitalwert gesamt: " & CStr(kapitalWert_gesamt))
    End Sub

    ''' <summary>
    ''' Returns the whole-area value from the last berechnung_ call, or 0 before any call.
    ''' </summary>
    Public Function getKapitalWert() As Double
        Return kapitalWert_gesamt
    End Function
End Structure
