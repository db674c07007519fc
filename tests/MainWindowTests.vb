''' <summary>
''' The main window's jobs, each through the program's own menus, toolbar and boxes.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Makes a rating with the default first variant and a second named Zwei. It returns the same
    ''' window, so tests can write Using main = TwoVariants(Ui.ShowMain()).
    ''' </summary>
    Private Shared Function TwoVariants(ByVal main As Global.LorraLia.LorraLia) As Global.LorraLia.LorraLia
        Ui.NewRating(main, Sub() Ui.NameVariant(myForm_SpezDaten.TB_Name_2, "Zwei"))
        Return main
    End Function

    <Fact>
    Public Sub StartShowsMenusToolbarAndStatusBarOnly()
        Ui.Run(Sub()
                   Using main = Ui.ShowMain()
                       ' Only the first three top-level menus are compared.
                       Assert.Equal({"&Datei", "&Bearbeiten", "?"}, main.Menu.MenuItems.Cast(Of MenuItem)().Take(3).Select(Function(m) m.Text))
                       ' Only push-button styles are counted, so separators do not change the
                       ' expected 4.
                       Assert.Equal(4, main.ToolBar1.Buttons.Cast(Of ToolBarButton)().Count(Function(b) b.Style = ToolBarButtonStyle.PushButton))
                       Assert.True(main.StatusBar1.Visible)
                       ' Before any rating, the variant group box and the tabs stay hidden.
                       Assert.False(main.GB_SanSpezDaten.Visible)
                       Assert.False(main.TabControl1.Visible)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub NamingVariantsOpensTheirColumnsAndSetsTheCount()
        Ui.Run(Sub()
                   Using main = Ui.ShowMain()
                       ' The dialog's state can only be read while it is open. Each stage is
                       ' recorded here and compared in one array once the rating is made.
                       Dim seen As New List(Of Object)
                       Ui.NewRating(main, Sub()
                                              Dim form As Form_SpezDaten = myForm_SpezDaten
                                              Ui.NameVariant(form.TB_Name_2, "Zwei")
                                              ' Naming variant 2 enables its column, shows column
                                              ' 3's group box and raises the count to 2.
                                              seen.AddRange({form.TB_EkZins_2.Enabled, form.GB_SanSpezDaten_3.Visible, getAnzahlVarianten()})
                                              ' Clearing the name closes column 2 again and hides
                                              ' column 3's box, and the count falls back to 1.
                                              Ui.NameVariant(form.TB_Name_2, "")
                                              seen.AddRange({form.TB_EkZins_2.Enabled, form.GB_SanSpezDaten_3.Visible, getAnzahlVarianten()})
                                              Ui.NameVariant(form.TB_Name_2, "Zwei")
                                              Ui.NameVariant(form.TB_Name_3, "Drei")
                                              seen.AddRange({form.TB_EkZins_3.Enabled, form.GB_SanSpezDaten_4.Visible, getAnzahlVarianten()})
                                              Ui.NameVariant(form.TB_Name_4, "Vier")
                                              seen.AddRange({form.TB_EkZins_4.Enabled, getAnzahlVarianten()})
                                              ' Leaving an earlier name box again keeps the later variants and the width.
                                              Ui.NameVariant(form.TB_Name_3, "Drei")
                                              Ui.NameVariant(form.TB_Name_2, "Zwei")
                                              seen.AddRange({getAnzahlVarianten(), form.Width})
                                              ' Clearing name 4 disables its column and lowers the
                                              ' count to 3. Leaving name 2 afterwards keeps 3 and
                                              ' the width.
                                              Ui.NameVariant(form.TB_Name_4, "")
                                              seen.AddRange({form.TB_EkZins_4.Enabled, getAnzahlVarianten()})
                                              Ui.NameVariant(form.TB_Name_2, "Zwei")
                                              seen.AddRange({getAnzahlVarianten(), form.Width})
                                          End Sub)

                       ' Read in groups: True, True, 2 after Zwei; False, False, 1 after clearing
                       ' it; True, True, 3 after Drei; True, 4 after Vier; 4, 872 after
                       ' revisiting; False, 3 after clearing Vier; 3, 872 at the end.
                       Assert.Equal(New Object() {True, True, 2, False, False, 1, True, True, 3, True, 4, 4, 872, False, 3, 3, 872}, seen)
                       Assert.Equal(3, getAnzahlVarianten())
                       ' Only the named variants reach the main window, in order, and the first
                       ' keeps its default name.
                       Assert.Equal({"Variante EINS", "Zwei", "Drei"}, main.Domain_Bezeichnungen.Items.Cast(Of String)())
                       Assert.Equal(3, main.Chart_Tool3_1.RowCount)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ChartsHoldEachToolsResultsPerVariant()
        Ui.Run(Sub()
                   Using main = TwoVariants(Ui.ShowMain())
                       ' Tool I's two values go to two charts with one column each. Tool II and
                       ' III put their first two values as two columns of one chart.
                       Assert.Equal(1, main.Chart_Tool1_1.ColumnCount)
                       Assert.Equal(2, main.Chart_Tool2_1.ColumnCount)
                       Assert.Equal(2, main.Chart_Tool3_1.ColumnCount)
                       For row As Integer = 1 To 2
                           Dim v As Variante = getVariante(row)
                           ' RowLabel reads the label of the current Row, so Row is moved to each
                           ' variant's row before reading.
                           main.Chart_Tool1_2.Row = CShort(row)
                           Assert.Equal(v.getBezeichnung(), main.Chart_Tool1_2.RowLabel)
                           ' Compared as CStr of the Double, which matches the text the chart cell
                           ' holds for that variant's row.
                           Assert.Equal(CStr(v.getTool_I().getAuswertungEinzelnd(1)), Ui.Cell(main.Chart_Tool1_1, row, 1))
                           Assert.Equal(CStr(v.getTool_I().getAuswertungEinzelnd(2)), Ui.Cell(main.Chart_Tool1_2, row, 1))
                           For column As Integer = 1 To 2
                               Assert.Equal(CStr(v.getTool_II().getAuswertungEinzelnd(column)), Ui.Cell(main.Chart_Tool2_1, row, column))
                               Assert.Equal(CStr(v.getTool_III().getAuswertungEinzelnd(column)), Ui.Cell(main.Chart_Tool3_1, row, column))
                           Next
                       Next
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SwitchingVariantShowsItsValuesAndEvaluation()
        Ui.Run(Sub()
                   Using main = TwoVariants(Ui.ShowMain())
                       main.Domain_Bezeichnungen.SelectedIndex = 1

                       Assert.Equal("Zwei", main.Domain_Bezeichnungen.Text)
                       Assert.Equal("217,5", main.TB_EnergEinsp.Text)
                       Assert.Equal("134979", main.TB_GesKosten.Text)
                       Assert.Equal("40", main.TB_RestNtgsDauer.Text)
                       ' Stored as fractions, shown as percent.
                       Assert.Equal("5", main.TB_erwLeerstand.Text)
                       Assert.Equal("7", main.TB_EkZins.Text)
                       Assert.Equal("€/kWh: " & variante2.getTool_I().getAuswertungEinzelnd(1), main.LB_Auswertung1.Text)

                       main.Domain_Bezeichnungen.SelectedIndex = 0
                       Assert.Equal("63,9", main.TB_EnergEinsp.Text)
                       Assert.Equal("annu. Gewinn: " & variante1.getTool_I().getAuswertungEinzelnd(2), main.LB_Auswertung2.Text)

                       ' Typed text that names no variant leaves the boxes, and a tab change works.
                       Ui.Raise(main.Domain_Bezeichnungen.Controls.OfType(Of TextBox)().First(), "OnKeyPress", New KeyPressEventArgs("X"c))
                       main.Domain_Bezeichnungen.UpButton()
                       Assert.Equal("X", main.Domain_Bezeichnungen.Text)
                       ' Index 3 is the fourth tab, whose status reads Tool 3. Tabs 0 and 1 both
                       ' belong to Tool 1.
                       main.TabControl1.SelectedIndex = 3
                       Assert.Equal("63,9", main.TB_EnergEinsp.Text)
                       Assert.Equal("Tool 3 - Capital-Asset-Value", main.StatusBar1.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub EditingAChangedValueRecomputesTheShownVariant()
        Ui.Run(Sub()
                   Using main = TwoVariants(Ui.ShowMain())
                       main.Domain_Bezeichnungen.SelectedIndex = 1
                       Dim said As New List(Of String)

                       ' An unchanged value recomputes nothing, so the other box's edit is not taken.
                       main.TB_GesKosten.Text = "200000"
                       Ui.Enter(main.TB_EnergEinsp, "217,5", said)
                       Assert.Equal(134979, variante2.getGesamtKosten())

                       ' The cost box is put back first, so the real change below recomputes with
                       ' 134979.
                       main.TB_GesKosten.Text = "134979"
                       Ui.Enter(main.TB_EnergEinsp, "300", said)
                       Assert.Empty(said)
                       Assert.Equal(300, variante2.getEnergieEinsparung())
                       Assert.Equal(63.9, variante1.getEnergieEinsparung())
                       ' The same variant as Item_Neu_Click builds it from the boxes.
                       Dim expected As New Variante("Zwei", 300, 134979, 58511, 4.8, 6500, 40, 5 / 100, 7 / 100, 0, 4.8)
                       Assert.Equal(CStr(expected.getTool_I().getAuswertungEinzelnd(1)), Ui.Cell(main.Chart_Tool1_1, 2, 1))
                       Assert.Equal(CStr(expected.getTool_III().getAuswertungEinzelnd(2)), Ui.Cell(main.Chart_Tool3_1, 2, 2))
                       Assert.Equal("€/kWh: " & expected.getTool_I().getAuswertungEinzelnd(1), main.LB_Auswertung1.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub EachTabSetsTheStatusAndTheEvaluationBox()
        Ui.Run(Sub()
                   Using main = TwoVariants(Ui.ShowMain())
                       ' One row per tab index, with tabs 0 and 1 sharing Tool 1's texts. The loop
                       ' runs from 3 down to 0, so the first assignment already changes the
                       ' selected tab, which starts at 0.
                       Dim expected = {({"Tool 1 - Annuitätenmethode", "Auswertung - Tool 1", "€/kWh: ", "annu. Gewinn: "}),
                                       ({"Tool 1 - Annuitätenmethode", "Auswertung - Tool 1", "€/kWh: ", "annu. Gewinn: "}),
                                       ({"Tool 2 - Kapitalwertmethode", "Auswertung - Tool 2", "Kap. v. Steuer: ", "Kap. n. Steuer: "}),
                                       ({"Tool 3 - Capital-Asset-Value", "Auswertung - Tool 3", "NPV v. Steuer: ", "NPV n. Steuer: "})}
                       For tab As Integer = 3 To 0 Step -1
                           main.TabControl1.SelectedIndex = tab
                           Assert.Equal(expected(tab)(0), main.StatusBar1.Text)
                           Assert.Equal(expected(tab)(1), main.GB_Auswertung.Text)
                           Assert.StartsWith(expected(tab)(2), main.LB_Auswertung1.Text)
                           Assert.StartsWith(expected(tab)(3), main.LB_Auswertung2.Text)
                           ' Only the Tool 2 tab shows the third label, for Tool II's third
                           ' evaluation.
                           Assert.Equal(tab = 2, main.LB_Auswertung3.Visible)
                       Next
                       main.TabControl1.SelectedIndex = 2
                       Assert.Equal("Kap. n. Steuer NV: " & variante1.getTool_II().getAuswertungEinzelnd(3), main.LB_Auswertung3.Text)
                       main.TabControl1.SelectedIndex = 3
                       Assert.Equal("NPV v. Steuer: " & variante1.getTool_III().getAuswertungEinzelnd(1), main.LB_Auswertung1.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenAndCloseAreNotInThePrototype()
        Ui.Run(Sub()
                   Using main = Ui.ShowMain()
                       Dim said As New List(Of String)
                       ' Each of the three entry points must show the same prototype message.
                       ' Answer records the text of each one into said.
                       Ui.Drive(AddressOf main.Oeffnen.PerformClick, Ui.Answer(said))
                       Ui.Drive(Sub() Ui.Raise(main.ToolBar1, "OnButtonClick", New ToolBarButtonClickEventArgs(main.TB_Oeffnen)), Ui.Answer(said))
                       Ui.Drive(AddressOf main.Schliessen.PerformClick, Ui.Answer(said))
                       Assert.Equal(Enumerable.Repeat("Diese Funktion ist im Prototypen nicht integriert!", 3), said)
                       ' The window must be enabled again once the message boxes are gone.
                       Assert.True(main.Enabled)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub QuitEndsTheMainWindow()
        Ui.Run(Sub()
                   ' No Using here: Beenden itself must dispose the window.
                   Dim main = Ui.ShowMain()
                   main.Beenden.PerformClick()
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub

End Class
