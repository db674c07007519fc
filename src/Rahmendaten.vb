''' <summary>
''' Groups a set of numeric settings as public, mutable fields with no validation or derived values.
''' The constructor gives them starting values, and callers assign the real inputs directly
''' afterwards.
''' </summary>
Public Class Rahmendaten


    ''' <summary>
    ''' This is the only Integer field; every other setting is a Double.
    ''' </summary>
    Public Betrachtungszeitraum As Integer
    Public EnergiepreisHeute As Double
    Public InflationNominal As Double
    Public TeuerungEnergieNominal As Double
    Public KalkulationszinsNominal As Double
    Public Referenzverbrauch As Double
    Public Wohnflaeche As Double
    Public Steuersatz As Double
    Public alteMiete As Double
    Public Vergleichmiete As Double
    Public TeuerungMietenNominal As Double
    Public Verwaltungskosten As Double
    Public TeuerungInstUndVerwaltung As Double
    Public FremdkapitalZins As Double
    Public TeuerungMietenReal As Double
    Public EigenkapitalAnteil As Double
    Public AFA As Double
    Public ZusSanKosten As Double
    Public UmrechnungsFaktor As Double
    Public Altschulden As Double

    ''' <summary>
    ''' Every field except UmrechnungsFaktor starts at zero. If a zero Wohnflaeche or
    ''' Betrachtungszeitraum reaches the calculations, it yields NaN or an index error there.
    ''' </summary>
    Public Sub New()

        ' Numeric fields already default to zero in .NET, so these assignments only make the
        ' starting state explicit.
        Me.Betrachtungszeitraum = 0
        Me.EnergiepreisHeute = 0
        Me.InflationNominal = 0
        Me.TeuerungEnergieNominal = 0
        Me.KalkulationszinsNominal = 0
        Me.Referenzverbrauch = 0
        Me.Wohnflaeche = 0
        Me.Steuersatz = 0
        Me.alteMiete = 0
        Me.Vergleichmiete = 0
        Me.TeuerungMietenNominal = 0
        Me.Verwaltungskosten = 0
        Me.TeuerungInstUndVerwaltung = 0
        Me.FremdkapitalZins = 0
        Me.TeuerungMietenReal = 0
        Me.EigenkapitalAnteil = 0
        Me.AFA = 0
        Me.ZusSanKosten = 0
        ' UmrechnungsFaktor is the only field given a nonzero default, so code reading it without
        ' setting it gets 10.
        Me.UmrechnungsFaktor = 10
        Me.Altschulden = 0

    End Sub

End Class
