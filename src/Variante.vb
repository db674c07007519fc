' Holds the input figures of one variant, derives its cost and energy figures, and feeds them into
' three tool objects that it keeps for later reads. The constructor stores the inputs, calls
' daten_Berechnen and only then builds the tools, because the tools receive the derived values.
' neueAuswertung follows the same order: it overwrites the inputs, recomputes, then updates the
' existing tools in place. Floor area, reference consumption and the conversion factor are not
' stored here; each calculation reads them from LorraLia. Because this is a structure, calling
' neueAuswertung on a copy leaves the original unchanged.
Option Explicit On
Option Strict On
Public Structure Variante

    ' Variabeln

    Private bezeichnung As String
    ''' <summary>
    ''' These four fields are inputs; the derived values in the row below are written only by
    ''' daten_Berechnen.
    ''' </summary>
    Private gesamtKosten, energieEinsparung, sowiesoKosten, neue_Miete_pro_qm_Neuvermietung As Double
    Private instandHaltungsKosten As Double
    ''' <summary>
    ''' Held as Integer, so any fraction passed in for the remaining useful life is rounded away.
    ''' </summary>
    Private restnutzungsDauer As Integer
    Private erwarteter_Leerstand, ek_Zins As Double
    Private nachtraegliche_Herstellungskosten, miete_nach_Sanierung As Double
    ''' <summary>
    ''' These four fields are derived, so they stay current only if daten_Berechnen runs after every
    ''' change to the inputs.
    ''' </summary>
    Private energiebedingte_Mehrkosten, energiebedingte_Mehrkosten_pro_m2, gesamtKosten_pro_m2, energetischer_Status As Double
    ''' <summary>
    ''' The tools are created only by the parameterised constructor, so a default-initialised
    ''' Variante has no tools and neueAuswertung would fail on it.
    ''' </summary>
    Private tool1 As Tool_I
    Private tool2 As Tool_II
    Private tool3 As Tool_III

    ' Methoden

    ' Konstruktor

    Public Sub New(ByVal art As String, ByVal energieEinsp As Double, ByVal gesKosten As Double, ByVal sowiKosten As Double, ByVal neueMietePrQmNeuVerm As Double, _
                   ByVal instKosten As Double, ByVal restNtzgsDauer As Double, ByVal erwLeerstand As Double, ByVal ekZins As Double, ByVal nachtrHerstellungskosten As Double, _
                   ByVal mieteNachSan As Double)
        bezeichnung = art
        energieEinsparung = energieEinsp
        gesamtKosten = gesKosten
        sowiesoKosten = sowiKosten
        neue_Miete_pro_qm_Neuvermietung = neueMietePrQmNeuVerm
        instandHaltungsKosten = instKosten
        ' CInt uses banker's rounding, so 2.5 becomes 2 and 3.5 becomes 4.
        restnutzungsDauer = CInt(restNtzgsDauer)
        erwarteter_Leerstand = erwLeerstand
        ek_Zins = ekZins
        nachtraegliche_Herstellungskosten = nachtrHerstellungskosten
        miete_nach_Sanierung = mieteNachSan
        ' This must run before the tools are built, because tool1 and tool2 take the derived
        ' status and extra costs.
        daten_Berechnen()
        tool1 = New Tool_I(energieEinsparung, energetischer_Status, energiebedingte_Mehrkosten)
        tool2 = New Tool_II(gesamtKosten, sowiesoKosten, energieEinsparung, neue_Miete_pro_qm_Neuvermietung, energetischer_Status, energiebedingte_Mehrkosten_pro_m2)
        tool3 = New Tool_III(gesamtKosten, instandHaltungsKosten, restnutzungsDauer, erwarteter_Leerstand, miete_nach_Sanierung, nachtraegliche_Herstellungskosten, ek_Zins)
    End Sub

    ' Funktionale Methoden

    Public Sub daten_Berechnen()
        ' Example: 100000 total minus 60000 costs that arise anyway gives 40000; over 200 m² that
        ' is 200 per m², and the total is 500 per m².
        energiebedingte_Mehrkosten = (gesamtKosten - sowiesoKosten)
        ' A floor area of zero gives Infinity or NaN under Double division rather than an
        ' exception.
        energiebedingte_Mehrkosten_pro_m2 = (gesamtKosten - sowiesoKosten) / getWohnflaeche()
        gesamtKosten_pro_m2 = gesamtKosten / getWohnflaeche()
        ' Example: a reference of 150 minus a saving of 4000 divided by a factor of 40 gives 50.
        energetischer_Status = getReferenzverbrauch() - (energieEinsparung / getUmrechnungsFaktor())
    End Sub

    ''' <summary>
    ''' Re-runs the whole evaluation with the current inputs, which picks up changed LorraLia
    ''' values. The argument order must match the overload below.
    ''' </summary>
    Public Sub neueAuswertung()
        Me.neueAuswertung(energieEinsparung, gesamtKosten, sowiesoKosten, neue_Miete_pro_qm_Neuvermietung, instandHaltungsKosten, restnutzungsDauer, erwarteter_Leerstand, miete_nach_Sanierung, nachtraegliche_Herstellungskosten, ek_Zins)
    End Sub

    ''' <summary>
    ''' The label is not among these parameters, so it keeps its value. Parameters follow the
    ''' constructor's order, with the saving before the total costs.
    ''' </summary>
    Public Sub neueAuswertung(ByVal energEinsp As Double, ByVal gesKosten As Double, ByVal sowiKosten As Double, ByVal neueMiete As Double, ByVal instKosten As Double, ByVal restNtzgsD As Double, _
       ByVal erwLeerstand As Double, ByVal mieteNachSan As Double, ByVal nachtrHerstKos As Double, ByVal ekZins As Double)
        energieEinsparung = energEinsp
        gesamtKosten = gesKosten
        sowiesoKosten = sowiKosten
        neue_Miete_pro_qm_Neuvermietung = neueMiete
        instandHaltungsKosten = instKosten
        restnutzungsDauer = CInt(restNtzgsD)
        erwarteter_Leerstand = erwLeerstand
        miete_nach_Sanierung = mieteNachSan
        nachtraegliche_Herstellungskosten = nachtrHerstKos
        ek_Zins = ekZins
        daten_Berechnen()
        tool1.daten_berechnen(energieEinsparung, energetischer_Status, energiebedingte_Mehrkosten)
        tool2.daten_berechnen(gesamtKosten, sowiesoKosten, energieEinsparung, neue_Miete_pro_qm_Neuvermietung, energetischer_Status, energiebedingte_Mehrkosten_pro_m2)
        ' gesKosten here holds the same value as gesamtKosten, which was just assigned from it.
        tool3.daten_berechnen(gesKosten, instandHaltungsKosten, restnutzungsDauer, erwarteter_Leerstand, miete_nach_Sanierung, nachtraegliche_Herstellungskosten, ek_Zins)
    End Sub

    Public Overrides Function ToString() As String
        ' Lines are separated by vbCr only, and numbers are concatenated in the current culture's
        ' format.
        Return (" - Bezeichnung: " & getBezeichnung() & vbCr & " - Energieeinsparung: " & energieEinsparung & vbCr & " - Gesamtkosten: " & gesamtKosten & vbCr & _
               " - Sowiesokosten: " & sowiesoKosten & vbCr & " - Energiebedingte Mehrkosten pro qm: " & energiebedingte_Mehrkosten_pro_m2 & vbCr & _
               " - Gesamtkosten pro qm: " & gesamtKosten_pro_m2 & vbCr & " - Energiebedingte Mehrkosten: " & energiebedingte_Mehrkosten & vbCr & _
               " - energetischer Status: " & energetischer_Status & vbCr & " - TOOL II - " & vbCr & _
               " - Neue Miete pro q2 Neuvermietung: " & neue_Miete_pro_qm_Neuvermietung & vbCr & " - TOOL III - " & vbCr & " - Instandhaltungskosten: " & _
               instandHaltungsKosten & vbCr & _
               " - Restnutzungsdauer: " & restnutzungsDauer & vbCr & " - erwarteter Leerstand: " & erwarteter_Leerstand & vbCr & " - Miete nach Sanierung: " & _
               miete_nach_Sanierung & vbCr & _
               " - nachträgliche Herstellungskosten: " & nachtraegliche_Herstellungskosten & vbCr & " - Eigenkapitalzins: " & ek_Zins & vbCr)
    End Function

    Public Function getBezeichnung() As String
        Return bezeichnung
    End Function

    Public Function getEnergetischerStatus() As Double
        Return energetischer_Status
    End Function

    Public Function getEnergiebedingteMehrkosten() As Double
        Return energiebedingte_Mehrkosten
    End Function

    Public Function getEnergiebedingteMehrkostenProQm() As Double
        Return energiebedingte_Mehrkosten_pro_m2
    End Function

    Public Function getEnergieEinsparung() As Double
        Return energieEinsparung
    End Function

    Public Function getGesamtKosten() As Double
        Return gesamtKosten
    End Function

    Public Function getSowiesoKosten() As Double
        Return sowiesoKosten
    End Function

    Public Function getNeueMietPrQmNeuV() As Double
        Return neue_Miete_pro_qm_Neuvermietung
    End Function

    Public Function getInstandHaltungsKosten() As Double
        Return instandHaltungsKosten
    End Function

    ''' <summary>
    ''' The Integer field is widened to Double on return.
    ''' </summary>
    Public Function getRestnutzungsDauer() As Double
        Return restnutzungsDauer
    End Function

    Public Function getErwLeerstand() As Double
        Return erwarteter_Leerstand
    End Function

    Public Function getEkZins() As Double
        Return ek_Zins
    End Function

    Public Function getNachtrHerstKost() As Double
        Return nachtraegliche_Herstellungskosten
    End Function

    Public Function getMieteNachSan() As Double
        Return miete_nach_Sanierung
    End Function

    ''' <summary>
    ''' These three lookups pass straight through to LorraLia, so the derived figures depend on its
    ''' state at the time daten_Berechnen runs.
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

    ''' <summary>
    ''' Keys are matched exactly and are case-sensitive. An unmatched name falls out of the Select
    ''' and returns 0.
    ''' </summary>
    Public Function getSpezDaten(ByVal name As String) As Double
        Select Case name
            Case "energieEinsparung"
                Return energieEinsparung
            Case "gesamtKosten"
                Return gesamtKosten
            Case "sowiesoKosten"
                Return sowiesoKosten
            Case "neueMieteproQmNeuvermietung"
                Return neue_Miete_pro_qm_Neuvermietung
            Case "instandHaltungsKosten"
                Return instandHaltungsKosten
            Case "restnutzungsDauer"
                Return restnutzungsDauer
            Case "erwarteter_Leerstand"
                ' The vacancy is stored as a fraction and returned as a percentage, so 0.05 gives
                ' 5.
                Return erwarteter_Leerstand * 100
            Case "miete_nach_Sanierung"
                Return miete_nach_Sanierung
            Case "nachtraegliche_Herstellungskosten"
                Return nachtraegliche_Herstellungskosten
            Case "ek_Zins"
                Return ek_Zins
        End Select
    End Function

    ''' <summary>
    ''' These accessors return the tools created by the constructor. neueAuswertung updates those
    ''' tools in place and does not replace them.
    ''' </summary>
    Public Function getTool_I() As Tool_I
        Return tool1
    End Function

    Public Function getTool_II() As Tool_II
        Return tool2
    End Function

    Public Function getTool_III() As Tool_III
        Return tool3
    End Function

End Structure
