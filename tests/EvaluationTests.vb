''' <summary>
''' The three evaluations for one variant, against values worked out by hand from the formulas for
''' a small input: two years, 10 % interest, no inflation or price rises.
''' </summary>
Public Class EvaluationTests

    <Fact>
    Public Sub ToolsEvaluateAVariantFromTheGeneralData()
        Ui.Run(Sub()
                   With getRahmendaten()
                       .Betrachtungszeitraum = 2
                       .EnergiepreisHeute = 0.05
                       .InflationNominal = 0
                       .TeuerungEnergieNominal = 0
                       .KalkulationszinsNominal = 0.1
                       .Referenzverbrauch = 200
                       .Wohnflaeche = 100
                       .Steuersatz = 0.25
                       .alteMiete = 5
                       .Vergleichmiete = 8
                       .TeuerungMietenNominal = 0
                       .Verwaltungskosten = 1000
                       .TeuerungInstUndVerwaltung = 0
                       .FremdkapitalZins = 0.1
                       .TeuerungMietenReal = 0
                       .EigenkapitalAnteil = 0.5
                       .AFA = 0.02
                       .ZusSanKosten = 0
                       .Altschulden = 0
                       .UmrechnungsFaktor = 10
                   End With
                   Using main As New Global.LorraLia.LorraLia()
                       main.setBerechneteRahmendaten()
                   End Using
                   ' As Item_Neu_Click builds it: saving 50, costs 20000 of which 10000 due anyway,
                   ' new-letting rent 6, upkeep 500, 2 years left, 10 % vacancy, 10 % equity
                   ' interest, no later production cost, rent after renovation 7.
                   Dim variante As New Variante("V", 50, 20000, 10000, 6, 500, 2, 10 / 100, 10 / 100, 0, 7)

                   ' Tool I: the annuity factor for 10 % and 2 years is 0.1 / (1 - 1.1^-2) = 0.57619.
                   ' Extra cost 10000 gives 5761.90 a year; the saving is (200 - 195) * 10 * 100 =
                   ' 5000 kWh, so 115.2 ct/kWh. Its present value 5000 * 0.05 * 1.73554 = 433.88,
                   ' less 10000, times 0.57619 is an annual profit of -5512.
                   Assert.Equal(115.2, variante.getTool_I().getAuswertungEinzelnd(1))
                   Assert.Equal(-5512, variante.getTool_I().getAuswertungEinzelnd(2))

                   ' Tool II: rent 5 + 2 * 2.5 / 12 = 5.4167 (below 5 + 11 / 12) adds 5 a year per m²
                   ' against an outlay of 100 per m²: (-100 + 5 / 1.1 + 5 / 1.21) * 100 = -9132.
                   ' After tax the first year's tax is (5 - 100) * 0.25, so the extra is 28.75 then
                   ' 3.75: -7076. New letting at 6 gives 12 a year, 34 then 9 after tax: -6165.
                   Assert.Equal(-9132, variante.getTool_II().getAuswertungEinzelnd(1))
                   Assert.Equal(-7076, variante.getTool_II().getAuswertungEinzelnd(2))
                   Assert.Equal(-6165, variante.getTool_II().getAuswertungEinzelnd(3))

                   ' Tool III: net income 7 * 0.9 * 100 * 12 - 500 - 1000 = 6060; the loan of 10000
                   ' costs 5761.90 a year, leaving 298.10 for the equity of 10000: 298.10 * 1.73554 -
                   ' 10000 = -9483. The tax base 6060 - 773.24 interest - 10476.19 write-off =
                   ' -5189.43 gives a tax of -1297.36, so 1595.46 a year after tax: -7231.
                   Assert.Equal(-9483, variante.getTool_III().getAuswertungEinzelnd(1))
                   Assert.Equal(-7231, variante.getTool_III().getAuswertungEinzelnd(2))
               End Sub)
    End Sub

End Class
