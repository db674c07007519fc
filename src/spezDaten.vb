''' <summary>
''' Value type: assignment and ByVal passing copy every field, so changes to a copy never reach the
''' original.
''' </summary>
Public Structure spezDaten
    Public EnergieEinsparung As Double  ' jährliche Einsparung in Euro
    Public GesamtKosten As Double
    Public SowiesoKosten As Double      ' Sowieso Kosten
    Public InstKosten As Double         ' Instandsetzungskosten nach Sanierung
    Public RestNutzungsDauer As Double  ' Restnutzungsdauer
    Public ErwarteterLeerstand As Double    ' erwarteter Leerstand
    Public MieteNachSanierung As Double
    Public NachtraeglicheHerstellungsKosten As Double ' nachträgliche Herstellungskosten (ohne Instandsetzungskosten)
    Public EKZins As Double                 ' Eigenkapitalzins
End Structure
