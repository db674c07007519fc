''' <summary>
''' The checks that run when a box is left: each shows its message and keeps the focus, or lets the
''' value pass silently.
''' </summary>
Public Class InputCheckTests

    ''' <summary>
    ''' AssertCheck compares these whole message texts. Any change to the program's wording must be
    ''' made here too.
    ''' </summary>
    Private Const NoNumber As String = "Bitte geben Sie eine Zahl ein!"
    Private Const AboveZero As String = "Bitte geben Sie eine Zahl grösser NULL ein!"
    Private Const AtLeastOne As String = "Bitte geben Sie mindestens EINS ein!"

    ''' <summary>
    ''' Enters text into the box and asserts the message shown (Nothing for none) and that the
    ''' focus stays exactly when one is shown.
    ''' </summary>
    Private Shared Sub AssertCheck(ByVal box As TextBox, ByVal text As String, ByVal message As String)
        ' Enter fills the box and leaves it. It collects each message shown into said and returns
        ' whether the focus was kept.
        Dim said As New List(Of String)
        Dim kept As Boolean = Ui.Enter(box, text, said)
        If message Is Nothing Then
            Assert.Empty(said)
        Else
            Assert.Equal({message}, said)
        End If
        ' Focus must stay exactly when a message is expected. A kept focus with no message fails,
        ' and so does a message with focus moved on.
        Assert.Equal(message IsNot Nothing, kept)
    End Sub

    <Fact>
    Public Sub GeneralDataRejectsTextAndValuesBelowEachBoxsLimit()
        Ui.Run(Sub()
                   Dim form As Form_Allgemeine_Daten = myFormAllgemeine_Daten
                   ' These boxes belong to the shared dialog, so their texts are saved here and
                   ' restored in Finally.
                   Dim texts As String() = {form.TB_WohnFl.Text, form.TB_BetrZeitRaum.Text, form.TB_zusSanKost.Text}
                   Try
                       AssertCheck(form.TB_WohnFl, "abc", NoNumber)
                       AssertCheck(form.TB_WohnFl, "0", AboveZero)
                       ' 0,5 passes the area box, which only needs a value above zero. The period
                       ' box below rejects the same 0,5 because it requires at least one.
                       AssertCheck(form.TB_WohnFl, "0,5", Nothing)
                       ' Tag mindestens1
                       AssertCheck(form.TB_BetrZeitRaum, "0,5", AtLeastOne)
                       AssertCheck(form.TB_BetrZeitRaum, "1", Nothing)
                       ' Tag mindestens0
                       AssertCheck(form.TB_zusSanKost, "-1", "Bitte geben Sie mindestens NULL ein!")
                       AssertCheck(form.TB_zusSanKost, "0", Nothing)
                   Finally
                       form.TB_WohnFl.Text = texts(0)
                       form.TB_BetrZeitRaum.Text = texts(1)
                       form.TB_zusSanKost.Text = texts(2)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub VariantDataRejectsTextAndValuesBelowEachBoxsLimit()
        Ui.Run(Sub()
                   ' A fresh Form_SpezDaten is used, so nothing needs restoring afterwards.
                   Using form As New Form_SpezDaten()
                       AssertCheck(form.TB_GesKosten_2, "x", NoNumber)
                       AssertCheck(form.TB_GesKosten_2, "0", AboveZero)
                       ' Tag nullErlaubt
                       AssertCheck(form.TB_NachtrHerstKo_3, "-5", Nothing)
                       ' Tag mindestens1
                       AssertCheck(form.TB_RestNtgsDauer_4, "0", AboveZero)
                       AssertCheck(form.TB_RestNtgsDauer_4, "0,5", AtLeastOne)
                       AssertCheck(form.TB_RestNtgsDauer_4, "1", Nothing)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub MainWindowRejectsBadValuesAndKeepsTheVariant()
        Ui.Run(Sub()
                   Using main = Ui.ShowMain()
                       Ui.NewRating(main)
                       AssertCheck(main.TB_GesKosten, "abc", NoNumber)
                       AssertCheck(main.TB_GesKosten, "0", AboveZero)
                       AssertCheck(main.TB_RestNtgsDauer, "0,5", AtLeastOne)
                       ' The rejected entries did not change the variant: it keeps costs 49924 and
                       ' life 25.
                       Assert.Equal(49924, variante1.getGesamtKosten())
                       Assert.Equal(25, variante1.getRestnutzungsDauer())

                       ' The boxes are set back to valid values by assignment before the next
                       ' check.
                       main.TB_GesKosten.Text = "49924"
                       main.TB_RestNtgsDauer.Text = "25"
                       ' A negative later production cost is taken into the variant without a
                       ' message.
                       AssertCheck(main.TB_NachtrHerstKo, "-1000", Nothing)
                       Assert.Equal(-1000, variante1.getNachtrHerstKost())
                   End Using
               End Sub)
    End Sub

End Class
