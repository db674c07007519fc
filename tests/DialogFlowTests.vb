''' <summary>
''' The two dialogs of a rating, driven while they are open, as Neu and Rahmendaten chain them. Every
''' path must end with all windows usable.
''' </summary>
Public Class DialogFlowTests

    ''' <summary>
    ''' Checks that the main window and both dialogs are enabled again. A dialog path that leaves
    ''' any of them disabled fails here, so the tests call it after completed, backed-out and
    ''' cancelled runs alike.
    ''' </summary>
    Private Shared Sub AssertAllUsable(ByVal main As Form)
        Assert.True(main.Enabled)
        ' These dialogs are the same instances in every test. That is why tests that change their
        ' boxes restore the text in Finally.
        Assert.True(myFormAllgemeine_Daten.Enabled)
        Assert.True(myForm_SpezDaten.Enabled)
    End Sub

    <Fact>
    Public Sub NewRatingShowsVariantOneWithChartsAndEvaluation()
        Ui.Run(Sub()
                   Using main = Ui.ShowMain()
                       Ui.NewRating(main)

                       AssertAllUsable(main)
                       Assert.True(main.TabControl1.Visible)
                       Assert.True(main.GB_SanSpezDaten.Visible)
                       Assert.Equal({"Variante EINS"}, main.Domain_Bezeichnungen.Items.Cast(Of String)())
                       Assert.Equal("Variante EINS", main.Domain_Bezeichnungen.Text)
                       ' The expected texts use a decimal comma, so they hold only under a culture
                       ' whose decimal separator is the comma. 8 is the equity interest shown as a
                       ' percent.
                       Assert.Equal("63,9", main.TB_EnergEinsp.Text)
                       Assert.Equal("8", main.TB_EkZins.Text)
                       Assert.Equal(0, main.TabControl1.SelectedIndex)
                       Assert.Equal("Tool 1 - Annuitätenmethode", main.StatusBar1.Text)
                       ' The label is the prefix concatenated with Tool I's Double, so the
                       ' expected text comes from the same current-culture conversion rather than
                       ' from a fixed number.
                       Assert.Equal("€/kWh: " & getVariante(1).getTool_I().getAuswertungEinzelnd(1), main.LB_Auswertung1.Text)
                       ' The chart gets one row per variant. RowLabel reads the label of the
                       ' chart's current Row, which is still 1 here.
                       Assert.Equal(1, main.Chart_Tool1_1.RowCount)
                       Assert.Equal("Variante EINS", main.Chart_Tool1_1.RowLabel)

                       ' A second rating in the same window replaces the first.
                       Ui.NewRating(main, Sub()
                                              myForm_SpezDaten.TB_Name_1.Text = "Eins"
                                              Ui.NameVariant(myForm_SpezDaten.TB_Name_2, "Zwei")
                                          End Sub)
                       AssertAllUsable(main)
                       Assert.Equal({"Eins", "Zwei"}, main.Domain_Bezeichnungen.Items.Cast(Of String)())
                       Assert.Equal("Eins", main.Domain_Bezeichnungen.Text)
                       ' RowCount 2 rather than 3 shows that the charts were rebuilt from the new
                       ' rating, not appended to.
                       Assert.Equal(2, main.Chart_Tool1_1.RowCount)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BackKeepsTheGeneralDataAndComputesWithTheirChange()
        Ui.Run(Sub()
                   ' The area box belongs to the shared dialog. Its text is saved here and
                   ' restored in Finally so that later tests see the old area.
                   Dim area As String = myFormAllgemeine_Daten.TB_WohnFl.Text
                   Try
                       Using main = Ui.ShowMain()
                           ' Drive invokes the click and then works through the steps as the
                           ' dialogs come up. The result is compared with the number of steps
                           ' given, so 5 means Back really returned to the general-data dialog and
                           ' it was finished a second time.
                           Dim performed As Integer = Ui.Drive(AddressOf main.Neu.PerformClick,
                               Ui.Click(Function() myFormAllgemeine_Daten.Btn_Weiter),
                               Ui.Click(Function() myForm_SpezDaten.Btn_Zurueck),
                               Ui.Once(Function() myFormAllgemeine_Daten, Sub() myFormAllgemeine_Daten.TB_WohnFl.Text = "500"),
                               Ui.Click(Function() myFormAllgemeine_Daten.Btn_Weiter),
                               Ui.Click(Function() myForm_SpezDaten.Btn_Fertig))

                           Assert.Equal(5, performed)
                           AssertAllUsable(main)
                           Assert.True(main.TabControl1.Visible)
                           ' The area entered after Back is the one the computation used. The
                           ' period box still holds 25 after the round trip through Back.
                           Assert.Equal(500, getWohnflaeche())
                           Assert.Equal("25", myFormAllgemeine_Daten.TB_BetrZeitRaum.Text)
                       End Using
                   Finally
                       myFormAllgemeine_Daten.TB_WohnFl.Text = area
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelInEitherDialogCreatesNoRating()
        Ui.Run(Sub()
                   Using main = Ui.ShowMain()
                       ' Abbrechen in the first dialog ends the run after one step.
                       ' ratingErstellen staying False and the hidden tabs show that no rating was
                       ' made.
                       Assert.Equal(1, Ui.Drive(AddressOf main.Neu.PerformClick,
                                                Ui.Click(Function() myFormAllgemeine_Daten.Btn_Abbrechen)))
                       Assert.False(ratingErstellen)
                       Assert.False(main.TabControl1.Visible)
                       AssertAllUsable(main)

                       ' Cancelling in the second dialog after Weiter must give the same result,
                       ' after two steps.
                       Assert.Equal(2, Ui.Drive(AddressOf main.Neu.PerformClick,
                                                Ui.Click(Function() myFormAllgemeine_Daten.Btn_Weiter),
                                                Ui.Click(Function() myForm_SpezDaten.Btn_Abbrechen)))
                       Assert.False(ratingErstellen)
                       Assert.False(main.TabControl1.Visible)
                       AssertAllUsable(main)

                       ' A real two-variant rating is made first, so that the next cancelled Neu
                       ' has something it could overwrite.
                       Ui.NewRating(main, Sub() Ui.NameVariant(myForm_SpezDaten.TB_Name_2, "Zwei"))
                       Assert.True(main.TabControl1.Visible)

                       ' A cancelled Neu keeps the shown rating's variants.
                       Assert.Equal(3, Ui.Drive(AddressOf main.Neu.PerformClick,
                                                Ui.Click(Function() myFormAllgemeine_Daten.Btn_Weiter),
                                                Ui.Once(Function() myForm_SpezDaten, Sub() Ui.NameVariant(myForm_SpezDaten.TB_Name_3, "Drei")),
                                                Ui.Click(Function() myForm_SpezDaten.Btn_Abbrechen)))
                       Assert.Equal(2, getAnzahlVarianten())
                       ' The list is counted from 0, so index 1 is the second variant.
                       main.Domain_Bezeichnungen.SelectedIndex = 1
                       Assert.Equal("217,5", main.TB_EnergEinsp.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub EditingTheGeneralDataRecomputesAllVariants()
        Ui.Run(Sub()
                   Dim area As String = myFormAllgemeine_Daten.TB_WohnFl.Text
                   Try
                       Using main = Ui.ShowMain()
                           ' Before any rating, as at the start, there are no variants to recompute.
                           variante1 = Nothing
                           Assert.Equal(1, Ui.Drive(AddressOf main.Item_Rahmendaten.PerformClick,
                               Ui.Click(Function() myFormAllgemeine_Daten.Btn_Fertig)))

                           Ui.NewRating(main, Sub() Ui.NameVariant(myForm_SpezDaten.TB_Name_2, "Zwei"))
                           ' Reads row 2, column 1 of the Tool II chart, the second variant's
                           ' first Tool II value, to compare after the area changes.
                           Dim before As String = Ui.Cell(main.Chart_Tool2_1, 2, 1)
                           ' Starts True, so Assert.False below also fails if the Once action
                           ' never runs.
                           Dim weiterShown As Boolean = True

                           ' Bearbeiten → Rahmendaten, then the toolbar's Rahmendaten button.
                           Assert.Equal(2, Ui.Drive(AddressOf main.Item_Rahmendaten.PerformClick,
                               Ui.Once(Function() myFormAllgemeine_Daten, Sub()
                                                                             ' Records, while the dialog is up, whether Weiter is
                                                                             ' visible. Opened from Rahmendaten, the dialog must
                                                                             ' hide it.
                                                                             weiterShown = myFormAllgemeine_Daten.Btn_Weiter.Visible
                                                                             myFormAllgemeine_Daten.TB_WohnFl.Text = "500"
                                                                         End Sub),
                               Ui.Click(Function() myFormAllgemeine_Daten.Btn_Fertig)))
                           Assert.False(weiterShown)
                           Assert.Equal(500, getWohnflaeche())
                           AssertAllUsable(main)
                           Dim once As String = Ui.Cell(main.Chart_Tool2_1, 2, 1)
                           ' The new value must differ from the old one and equal a fresh
                           ' evaluation of variant 2. Variant 1 is the one shown, so this proves
                           ' the change recomputed the other variants too.
                           Assert.NotEqual(before, once)
                           Assert.Equal(CStr(variante2.getTool_II().getAuswertungEinzelnd(1)), once)
                           Assert.Equal("€/kWh: " & variante1.getTool_I().getAuswertungEinzelnd(1), main.LB_Auswertung1.Text)

                           ' ToolBarButton has no PerformClick, so the toolbar path is driven by
                           ' raising OnButtonClick with the Rahmendaten button. It must act as the
                           ' menu item did.
                           Assert.Equal(2, Ui.Drive(Sub() Ui.Raise(main.ToolBar1, "OnButtonClick", New ToolBarButtonClickEventArgs(main.TB_Rahmendaten)),
                               Ui.Once(Function() myFormAllgemeine_Daten, Sub() myFormAllgemeine_Daten.TB_WohnFl.Text = "800"),
                               Ui.Click(Function() myFormAllgemeine_Daten.Btn_Fertig)))
                           Assert.Equal(800, getWohnflaeche())
                           AssertAllUsable(main)
                           ' 800 must again move the value, so the toolbar path recomputes as
                           ' well, not only the first edit.
                           Assert.NotEqual(once, Ui.Cell(main.Chart_Tool2_1, 2, 1))
                           Assert.Equal(CStr(variante2.getTool_II().getAuswertungEinzelnd(1)), Ui.Cell(main.Chart_Tool2_1, 2, 1))

                           ' After Abbrechen too, the next Neu offers Weiter again.
                           Assert.Equal(1, Ui.Drive(AddressOf main.Item_Rahmendaten.PerformClick,
                               Ui.Click(Function() myFormAllgemeine_Daten.Btn_Abbrechen)))
                           Ui.Drive(AddressOf main.Neu.PerformClick,
                                    Ui.Once(Function() myFormAllgemeine_Daten, Sub() weiterShown = myFormAllgemeine_Daten.Btn_Weiter.Visible AndAlso Not myFormAllgemeine_Daten.Btn_Fertig.Visible),
                                    Ui.Click(Function() myFormAllgemeine_Daten.Btn_Abbrechen))
                           Assert.True(weiterShown)
                       End Using
                   Finally
                       ' Puts the shared area box back for the tests that follow.
                       myFormAllgemeine_Daten.TB_WohnFl.Text = area
                   End Try
               End Sub)
    End Sub

End Class
