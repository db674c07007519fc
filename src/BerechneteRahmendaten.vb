''' <summary>
''' Groups seven public Double fields that all start at zero, so any figure not yet set reads as
''' zero.
''' </summary>
Public Class BerechneteRahmendaten
    Public CO2Faktor As Double = 0.0 ' Spezifische Kohlendioxid-Emissionen
    Public TeurungEnergie_Real As Double = 0.0
    Public KalkulationsZins_Real As Double = 0.0
    Public annuitaetenFaktor_Real As Double = 0.0
    Public RealZinsBeiRealenEnergiepreissteigerungen As Double = 0.0
    Public BarWertDerEinsparung As Double = 0.0
    Public MieteWuchergrenzeM2 As Double = 0.0
End Class
