''' <summary>
''' Collects the general input values for a rating on a form whose numeric text boxes are all
''' checked by one shared validation routine, with each Validating handler passing its own box to
''' it. The Tag set on each box chooses the allowed lower bound, and cancelling the Validating event
''' keeps focus in the box until the input passes. Navigation acts on the shared instance
''' myFormAllgemeine_Daten rather than on Me. Weiter hides it and opens myForm_SpezDaten modally,
''' and Abbrechen clears ratingErstellen and reports Cancel. Fertig reports OK and switches the
''' buttons back so a later showing offers Weiter again.
''' </summary>
Public Class Form_Allgemeine_Daten

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub Btn_Weiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Weiter.Click
        myFormAllgemeine_Daten.Hide()
        ' ShowDialog blocks here until myForm_SpezDaten closes, so this handler returns only after
        ' that next step of input is finished; hiding first keeps just one of the two forms on
        ' screen.
        myForm_SpezDaten.ShowDialog()
    End Sub

    Private Sub Btn_Abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Abbrechen.Click
        ' Clearing ratingErstellen before hiding lets the caller see that no rating should be
        ' built; the Cancel result separates this exit from Fertig's OK.
        ratingErstellen = False
        myFormAllgemeine_Daten.DialogResult = DialogResult.Cancel
        myFormAllgemeine_Daten.Hide()
    End Sub

    'Fehlerbehandlung Allgemeine Daten
    Private Sub ValidateTextBox(ByVal txtbox As TextBox, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Non-numeric text, including an empty box, is rejected before any CDbl call, so the range
        ' checks below only ever convert text that IsNumeric accepted.
        If Not IsNumeric(txtbox.Text) Then
            txtbox.SelectAll()
            MsgBox("Bitte geben Sie eine Zahl ein!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Eingabefehler")
            ' Setting Cancel keeps focus in the box, so the user cannot move on until the value is
            ' corrected.
            e.Cancel = True
        Else
            ' Tag selects the lower bound: "mindestens0" allows 0 and above, "mindestens1" allows
            ' 1 and above, and any other Tag value requires a number strictly above 0. For
            ' example, 0 passes with "mindestens0" but is rejected under any other Tag, and 0.5
            ' passes without a matching Tag but fails with "mindestens1".
            If txtbox.Tag = "mindestens0" Then
                If CDbl(txtbox.Text) < 0 Then
                    txtbox.SelectAll()
                    MsgBox("Bitte geben Sie mindestens NULL ein!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Eingabefehler")
                    e.Cancel = True
                End If
            ElseIf txtbox.Tag <> "mindestens1" Then
                If CDbl(txtbox.Text) <= 0 Then
                    txtbox.SelectAll()
                    MsgBox("Bitte geben Sie eine Zahl grösser NULL ein!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Eingabefehler")
                    e.Cancel = True
                End If
            ElseIf txtbox.Tag = "mindestens1" Then
                If CDbl(txtbox.Text) < 1 Then
                    txtbox.SelectAll()
                    MsgBox("Bitte geben Sie mindestens EINS ein!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Eingabefehler")
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each handler below only forwards its own box; which bound applies is decided by that box's
    ''' Tag, not by the handler.
    ''' </summary>
    Private Sub TB_BetrZeitRaum_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_BetrZeitRaum.Validating
        ValidateTextBox(TB_BetrZeitRaum, e)
    End Sub
    Private Sub TB_EnergPrHeute_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_EnergPrHeute.Validating
        ValidateTextBox(TB_EnergPrHeute, e)
    End Sub
    Private Sub TB_InflationNom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_InflationNom.Validating
        ValidateTextBox(TB_InflationNom, e)
    End Sub
    Private Sub TB_TeuerungEnergNom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_TeuerungEnergNom.Validating
        ValidateTextBox(TB_TeuerungEnergNom, e)
    End Sub
    Private Sub TB_KalkZins_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_KalkZins.Validating
        ValidateTextBox(TB_KalkZins, e)
    End Sub
    Private Sub TB_RefVerbrauch_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_RefVerbrauch.Validating
        ValidateTextBox(TB_RefVerbrauch, e)
    End Sub
    Private Sub TB_WohnFl_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_WohnFl.Validating
        ValidateTextBox(TB_WohnFl, e)
    End Sub
    Private Sub TB_OrtUeblVerglMiet_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_OrtUeblVerglMiet.Validating
        ValidateTextBox(TB_OrtUeblVerglMiet, e)
    End Sub
    Private Sub TB_Steuersatz_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_Steuersatz.Validating
        ValidateTextBox(TB_Steuersatz, e)
    End Sub
    Private Sub TB_alteMietePrQm_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_alteMietePrQm.Validating
        ValidateTextBox(TB_alteMietePrQm, e)
    End Sub
    Private Sub TB_TeuerungInstVerwReal_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_TeuerungInstVerwReal.Validating
        ValidateTextBox(TB_TeuerungInstVerwReal, e)
    End Sub
    Private Sub TB_zusSanKost_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_zusSanKost.Validating
        ValidateTextBox(TB_zusSanKost, e)
    End Sub
    Private Sub TB_FKZins_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_FKZins.Validating
        ValidateTextBox(TB_FKZins, e)
    End Sub
    Private Sub TB_VerwKosten_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_VerwKosten.Validating
        ValidateTextBox(TB_VerwKosten, e)
    End Sub
    Private Sub TB_EkAnteil_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_EkAnteil.Validating
        ValidateTextBox(TB_EkAnteil, e)
    End Sub
    Private Sub TB_TeuerMietReal_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_TeuerMietReal.Validating
        ValidateTextBox(TB_TeuerMietReal, e)
    End Sub
    Private Sub TB_Afa_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_Afa.Validating
        ValidateTextBox(TB_Afa, e)
    End Sub
    Private Sub TB_TeuerMieteNom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TB_TeuerMieteNom.Validating
        ValidateTextBox(TB_TeuerMieteNom, e)
    End Sub

    Private Sub Btn_Fertig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Fertig.Click
        ' The OK result lets the caller tell finishing apart from Abbrechen's Cancel.
        myFormAllgemeine_Daten.DialogResult = DialogResult.OK
        myFormAllgemeine_Daten.Hide()
        ' Swapping the buttons back returns the form to its Weiter layout, so a later showing that
        ' does not set them again leads on to myForm_SpezDaten.
        myFormAllgemeine_Daten.Btn_Fertig.Visible = False
        myFormAllgemeine_Daten.Btn_Weiter.Visible = True
    End Sub
End Class
