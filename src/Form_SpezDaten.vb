' Collects ten numeric inputs for each of up to four variants and ends the step through dialog
' results set on two shared form instances. Every input box's Validating event goes to
' ValidateTextBox, which holds focus in the box until its text is a number in the range its Tag
' selects. Leaving the name box of variant 2, 3 or 4 enables that variant's inputs and records a
' variant count through setAnzahlVarianten. Leaving the name box of variant 2 or 3 also resizes
' the form to show or hide the next group box. Fertig and Abbrechen close both dialogs and set the
' ratingErstellen flag, while Zurueck hides this form and shows the general data form again.
Option Strict Off
Option Explicit On 
Imports System.ComponentModel

''' <summary>
''' Handlers resize, hide and set results on the shared instance myForm_SpezDaten rather than on Me,
''' so this form has to be shown through that instance for layout changes and dialog results to
''' reach the window on screen.
''' </summary>
Public Class Form_SpezDaten
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Btn_Fertig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Fertig.Click
        ' This hides the shared instance, not Me. The form stays alive, so entered values remain
        ' for a later Show. Setting DialogResult closes both modal dialogs, which enables the
        ' windows their ShowDialog disabled again.
        myForm_SpezDaten.DialogResult = DialogResult.OK
        myFormAllgemeine_Daten.DialogResult = DialogResult.OK
        myForm_SpezDaten.Hide()
        ' ratingErstellen is set True only here and False only in Btn_Abbrechen_Click;
        ' Btn_Zurueck_Click leaves it unchanged.
        ratingErstellen = True
    End Sub

    ''' <summary>
    ''' Retry gives whoever waits on this form's ShowDialog a third outcome besides OK and Cancel.
    ''' The general data form's DialogResult is not touched, so that form is not ended, and Show
    ''' makes it visible again.
    ''' </summary>
    Private Sub Btn_Zurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Zurueck.Click
        myForm_SpezDaten.DialogResult = DialogResult.Retry
        myForm_SpezDaten.Hide()
        myFormAllgemeine_Daten.Show()
    End Sub

    ''' <summary>
    ''' Ends both dialogs with Cancel, the same way Fertig ends them with OK, but stores False in
    ''' ratingErstellen.
    ''' </summary>
    Private Sub Btn_Abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Abbrechen.Click
        myForm_SpezDaten.DialogResult = DialogResult.Cancel
        myFormAllgemeine_Daten.DialogResult = DialogResult.Cancel
        myForm_SpezDaten.Hide()
        ratingErstellen = False
    End Sub

    ''' <summary>
    ''' Shared check behind every Validating handler. The text must first pass IsNumeric, and then
    ''' the box's Tag picks the allowed range. On any failure the whole text is selected so the next
    ''' keystroke replaces it, a message is shown, and e.Cancel is set, which keeps focus in the box
    ''' until the input is accepted.
    ''' </summary>
    Private Sub ValidateTextBox(ByVal txtbox As TextBox, ByVal e As CancelEventArgs)
        ' An empty box fails this test, so once a box has focus it cannot be left empty.
        If Not (IsNumeric(txtbox.Text)) Then
            txtbox.SelectAll()
            MsgBox("Bitte geben Sie eine Zahl ein!", MsgBoxStyle.Critical, "Eingabefehler")
            e.Cancel = True
        Else
            ' Boxes not tagged nullErlaubt must be above zero. For a box tagged mindestens1 this
            ' test runs first, so "0" gets the greater-than-zero message, while "0.5" passes here
            ' and falls through to the next test.
            If txtbox.Tag <> "nullErlaubt" AndAlso CType(txtbox.Text, Double) <= 0 Then
                txtbox.SelectAll()
                MsgBox("Bitte geben Sie eine Zahl grösser NULL ein!", MsgBoxStyle.Critical, "Eingabefehler")
                e.Cancel = True
            ElseIf txtbox.Tag = "mindestens1" AndAlso CType(txtbox.Text, Double) < 1 Then
                txtbox.SelectAll()
                MsgBox("Bitte geben Sie mindestens EINS ein!", MsgBoxStyle.Critical, "Eingabefehler")
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each of the forty Validating handlers, ten boxes for each of the four variants, passes its
    ''' own box and the event's CancelEventArgs to ValidateTextBox, so a rejection blocks the focus
    ''' change for that box alone. Disabled boxes cannot take focus, so they are not validated.
    ''' </summary>
    Private Sub TB_EkZins_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_EkZins_1.Validating

        ValidateTextBox(TB_EkZins_1, e)
    End Sub

    Private Sub TB_NachtrHerstKo_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_NachtrHerstKo_1.Validating

        ValidateTextBox(TB_NachtrHerstKo_1, e)
    End Sub

    Private Sub TB_MieteNachSan_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_MieteNachSan_1.Validating

        ValidateTextBox(TB_MieteNachSan_1, e)
    End Sub

    Private Sub TB_erwLeerstand_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_erwLeerstand_1.Validating

        ValidateTextBox(TB_erwLeerstand_1, e)
    End Sub

    Private Sub TB_RestNtgsDauer_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_RestNtgsDauer_1.Validating

        ValidateTextBox(TB_RestNtgsDauer_1, e)
    End Sub

    Private Sub TB_InstKosten_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_InstKosten_1.Validating

        ValidateTextBox(TB_InstKosten_1, e)
    End Sub

    Private Sub TB_NeueMiete_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_NeueMiete_1.Validating

        ValidateTextBox(TB_NeueMiete_1, e)
    End Sub

    Private Sub TB_SowiKosten_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_SowiKosten_1.Validating

        ValidateTextBox(TB_SowiKosten_1, e)
    End Sub

    Private Sub TB_GesKosten_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_GesKosten_1.Validating

        ValidateTextBox(TB_GesKosten_1, e)
    End Sub

    Private Sub TB_EnergEinsp_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_EnergEinsp_1.Validating

        ValidateTextBox(TB_EnergEinsp_1, e)
    End Sub

    ''' <summary>
    ''' Variant 2 boxes are enabled by TB_Name_2_Leave when a name is entered, and only after that
    ''' can they be focused and validated.
    ''' </summary>
    Private Sub TB_EkZins_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_EkZins_2.Validating

        ValidateTextBox(TB_EkZins_2, e)
    End Sub

    Private Sub TB_NachtrHerstKo_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_NachtrHerstKo_2.Validating

        ValidateTextBox(TB_NachtrHerstKo_2, e)
    End Sub

    Private Sub TB_MieteNachSan_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_MieteNachSan_2.Validating

        ValidateTextBox(TB_MieteNachSan_2, e)
    End Sub

    Private Sub TB_erwLeerstand_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_erwLeerstand_2.Validating

        ValidateTextBox(TB_erwLeerstand_2, e)
    End Sub

    Private Sub TB_RestNtgsDauer_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_RestNtgsDauer_2.Validating

        ValidateTextBox(TB_RestNtgsDauer_2, e)
    End Sub

    Private Sub TB_InstKosten_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_InstKosten_2.Validating

        ValidateTextBox(TB_InstKosten_2, e)
    End Sub

    Private Sub TB_NeueMiete_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_NeueMiete_2.Validating

        ValidateTextBox(TB_NeueMiete_2, e)
    End Sub

    Private Sub TB_SowiKosten_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_SowiKosten_2.Validating

        ValidateTextBox(TB_SowiKosten_2, e)
    End Sub

    Private Sub TB_GesKosten_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_GesKosten_2.Validating

        ValidateTextBox(TB_GesKosten_2, e)
    End Sub

    Private Sub TB_EnergEinsp_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_EnergEinsp_2.Validating

        ValidateTextBox(TB_EnergEinsp_2, e)
    End Sub

    ''' <summary>
    ''' Variant 3 boxes are enabled by TB_Name_3_Leave and follow the same rule as variant 2.
    ''' </summary>
    Private Sub TB_EkZins_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_EkZins_3.Validating

        ValidateTextBox(TB_EkZins_3, e)
    End Sub

    Private Sub TB_NachtrHerstKo_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_NachtrHerstKo_3.Validating

        ValidateTextBox(TB_NachtrHerstKo_3, e)
    End Sub

    Private Sub TB_MieteNachSan_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_MieteNachSan_3.Validating

        ValidateTextBox(TB_MieteNachSan_3, e)
    End Sub

    Private Sub TB_erwLeerstand_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_erwLeerstand_3.Validating

        ValidateTextBox(TB_erwLeerstand_3, e)
    End Sub

    Private Sub TB_RestNtgsDauer_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_RestNtgsDauer_3.Validating

        ValidateTextBox(TB_RestNtgsDauer_3, e)
    End Sub

    Private Sub TB_InstKosten_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_InstKosten_3.Validating

        ValidateTextBox(TB_InstKosten_3, e)
    End Sub

    Private Sub TB_NeueMiete_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_NeueMiete_3.Validating

        ValidateTextBox(TB_NeueMiete_3, e)
    End Sub

    Private Sub TB_SowiKosten_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_SowiKosten_3.Validating

        ValidateTextBox(TB_SowiKosten_3, e)
    End Sub

    Private Sub TB_GesKosten_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_GesKosten_3.Validating

        ValidateTextBox(TB_GesKosten_3, e)
    End Sub

    Private Sub TB_EnergEinsp_3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_EnergEinsp_3.Validating

        ValidateTextBox(TB_EnergEinsp_3, e)
    End Sub

    ''' <summary>
    ''' Variant 4 boxes are enabled by TB_Name_4_Leave and follow the same rule as variant 2.
    ''' </summary>
    Private Sub TB_EkZins_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_EkZins_4.Validating

        ValidateTextBox(TB_EkZins_4, e)
    End Sub

    Private Sub TB_NachtrHerstKo_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_NachtrHerstKo_4.Validating

        ValidateTextBox(TB_NachtrHerstKo_4, e)
    End Sub

    Private Sub TB_MieteNachSan_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_MieteNachSan_4.Validating

        ValidateTextBox(TB_MieteNachSan_4, e)
    End Sub

    Private Sub TB_erwLeerstand_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_erwLeerstand_4.Validating

        ValidateTextBox(TB_erwLeerstand_4, e)
    End Sub

    Private Sub TB_RestNtgsDauer_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_RestNtgsDauer_4.Validating

        ValidateTextBox(TB_RestNtgsDauer_4, e)
    End Sub

    Private Sub TB_InstKosten_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_InstKosten_4.Validating

        ValidateTextBox(TB_InstKosten_4, e)
    End Sub

    Private Sub TB_NeueMiete_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_NeueMiete_4.Validating

        ValidateTextBox(TB_NeueMiete_4, e)
    End Sub

    Private Sub TB_SowiKosten_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_SowiKosten_4.Validating

        ValidateTextBox(TB_SowiKosten_4, e)
    End Sub

    Private Sub TB_GesKosten_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_GesKosten_4.Validating

        ValidateTextBox(TB_GesKosten_4, e)
    End Sub

    Private Sub TB_EnergEinsp_4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles TB_EnergEinsp_4.Validating

        ValidateTextBox(TB_EnergEinsp_4, e)
    End Sub

    '--------------------------------------------------------------------------------
    'Ereignis: TB_Name_2.Leave
    'Geändert wird: Variantenanzahl; GB_SanSpezDaten_3 enabled
    'und visible in Abhängigkeit von Name
    '--------------------------------------------------------------------------------
    Private Sub TB_Name_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_Name_2.Leave
        ' The test compares with the empty string without trimming, so a name made only of spaces
        ' counts as entered and enables the variant.
        If TB_Name_2.Text <> "" Then

            TB_EnergEinsp_2.Enabled = True
            TB_GesKosten_2.Enabled = True
            TB_SowiKosten_2.Enabled = True
            TB_NeueMiete_2.Enabled = True
            TB_InstKosten_2.Enabled = True
            TB_RestNtgsDauer_2.Enabled = True
            TB_erwLeerstand_2.Enabled = True
            TB_MieteNachSan_2.Enabled = True
            TB_NachtrHerstKo_2.Enabled = True
            TB_EkZins_2.Enabled = True
            ' Focus goes straight to the first box of the variant just enabled. When focus later
            ' leaves that box, ValidateTextBox rejects empty text, so a value has to be typed
            ' there first.
            TB_EnergEinsp_2.Select()

            ' Once variant 3 or 4 is named, group 3 is shown already, and the wider layout and the
            ' count stay.
            If LorraLia.getAnzahlVarianten() <= 2 Then
                ' Each extra variant column adds 212 pixels. The form grows from 448 to 660 wide
                ' and the group box from 424 to 636, always 24 less than the form. The three
                ' buttons stay 120 apart and shift right by 220, for example Fertig from 290 to
                ' 510.
                myForm_SpezDaten.Size = New System.Drawing.Size(660, 552)
                GB_SanSpezDaten.Size = New System.Drawing.Size(636, 432)
                GB_SanSpezDaten_3.Enabled = True
                GB_SanSpezDaten_3.Visible = True
                Btn_Zurueck.Location = New System.Drawing.Point(270, 464)
                Btn_Abbrechen.Location = New System.Drawing.Point(390, 464)
                Btn_Fertig.Location = New System.Drawing.Point(510, 464)

                ' Stored only when the count was 2 or less, so a count of 0 or 1 is raised to 2
                ' here.
                LorraLia.setAnzahlVarianten(2)
            End If
        Else
            ' Clearing name 2 does not check the current count. It returns to the one-variant
            ' layout, hides group 3 and stores 1 even if names 3 or 4 are filled, and it leaves
            ' the enabled state of the variant 3 and 4 boxes as it was.
            TB_EnergEinsp_2.Enabled = False
            TB_GesKosten_2.Enabled = False
            TB_SowiKosten_2.Enabled = False
            TB_NeueMiete_2.Enabled = False
            TB_InstKosten_2.Enabled = False
            TB_RestNtgsDauer_2.Enabled = False
            TB_erwLeerstand_2.Enabled = False
            TB_MieteNachSan_2.Enabled = False
            TB_NachtrHerstKo_2.Enabled = False
            TB_EkZins_2.Enabled = False
            ' 448 by 552 is the one-variant form size. The group box is again 24 narrower than the
            ' form, and the buttons move back to 50, 170 and 290.
            myForm_SpezDaten.Size = New System.Drawing.Size(448, 552)
            GB_SanSpezDaten.Size = New System.Drawing.Size(424, 432)
            GB_SanSpezDaten_3.Enabled = False
            GB_SanSpezDaten_3.Visible = False
            Btn_Zurueck.Location = New System.Drawing.Point(50, 464)
            Btn_Abbrechen.Location = New System.Drawing.Point(170, 464)
            Btn_Fertig.Location = New System.Drawing.Point(290, 464)

            LorraLia.setAnzahlVarianten(1)
        End If
    End Sub

    '--------------------------------------------------------------------------------
    'Ereignis: TB_Name_3.Leave
    'Geändert wird: Variantenanzahl; GB_SanSpezDaten_4 enabled
    'und visible in Abhängigkeit von Name
    '--------------------------------------------------------------------------------
    Private Sub TB_Name_3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_Name_3.Leave
        ' As in TB_Name_2_Leave, a name made only of spaces counts as entered.
        If TB_Name_3.Text <> "" Then

            TB_EnergEinsp_3.Enabled = True
            TB_GesKosten_3.Enabled = True
            TB_SowiKosten_3.Enabled = True
            TB_NeueMiete_3.Enabled = True
            TB_InstKosten_3.Enabled = True
            TB_RestNtgsDauer_3.Enabled = True
            TB_erwLeerstand_3.Enabled = True
            TB_MieteNachSan_3.Enabled = True
            TB_NachtrHerstKo_3.Enabled = True
            TB_EkZins_3.Enabled = True
            ' Moves focus into the first box of variant 3, which then has to hold a number before
            ' focus can leave it.
            TB_EnergEinsp_3.Select()

            ' The three-variant layout is 872 wide for the form and 848 for the group box, another
            ' 212 over the two-variant sizes, with the buttons 220 further right at 490, 610 and
            ' 730. Unlike TB_Name_2_Leave, this layout is applied whenever name 3 is non-empty,
            ' whatever the current count.
            myForm_SpezDaten.Size = New System.Drawing.Size(872, 552)
            GB_SanSpezDaten.Size = New System.Drawing.Size(848, 432)
            GB_SanSpezDaten_4.Enabled = True
            GB_SanSpezDaten_4.Visible = True
            Btn_Zurueck.Location = New System.Drawing.Point(490, 464)
            Btn_Abbrechen.Location = New System.Drawing.Point(610, 464)
            Btn_Fertig.Location = New System.Drawing.Point(730, 464)

            ' Once variant 4 is named, the count stays 4.
            If getAnzahlVarianten() <= 3 Then setAnzahlVarianten(3)
        Else
            ' Clearing name 3 returns to the two-variant layout and hides group 4, and the count
            ' below is set to 2 without a check, even when name 4 is filled.
            TB_EnergEinsp_3.Enabled = False
            TB_GesKosten_3.Enabled = False
            TB_SowiKosten_3.Enabled = False
            TB_NeueMiete_3.Enabled = False
            TB_InstKosten_3.Enabled = False
            TB_RestNtgsDauer_3.Enabled = False
            TB_erwLeerstand_3.Enabled = False
            TB_MieteNachSan_3.Enabled = False
            TB_NachtrHerstKo_3.Enabled = False
            TB_EkZins_3.Enabled = False
            myForm_SpezDaten.Size = New System.Drawing.Size(660, 552)
            GB_SanSpezDaten.Size = New System.Drawing.Size(636, 432)
            GB_SanSpezDaten_4.Enabled = False
            GB_SanSpezDaten_4.Visible = False
            Btn_Zurueck.Location = New System.Drawing.Point(270, 464)
            Btn_Abbrechen.Location = New System.Drawing.Point(390, 464)
            Btn_Fertig.Location = New System.Drawing.Point(510, 464)

            setAnzahlVarianten(2)
        End If
    End Sub

    '--------------------------------------------------------------------------------
    'Ereignis: TB_Name_4.Leave
    'Geändert wird: Variantenanzahl; Eingabefelder von GB_SanSpezDaten_4
    'enabled in Abhängigkeit von Name
    '--------------------------------------------------------------------------------
    Private Sub TB_Name_4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_Name_4.Leave
        ' Group 4 is already shown by TB_Name_3_Leave, so entering or clearing name 4 changes only
        ' the enabled state of its boxes and the stored count, not the layout.
        If TB_Name_4.Text <> "" Then

            TB_EnergEinsp_4.Enabled = True
            TB_GesKosten_4.Enabled = True
            TB_SowiKosten_4.Enabled = True
            TB_NeueMiete_4.Enabled = True
            TB_InstKosten_4.Enabled = True
            TB_RestNtgsDauer_4.Enabled = True
            TB_erwLeerstand_4.Enabled = True
            TB_MieteNachSan_4.Enabled = True
            TB_NachtrHerstKo_4.Enabled = True
            TB_EkZins_4.Enabled = True
            ' Moves focus into the first box of variant 4, which then has to hold a number before
            ' focus can leave it.
            TB_EnergEinsp_4.Select()

            ' Stores 4 without looking at the current count. Clearing the name below stores 3
            ' regardless of whether names 2 and 3 are still filled.
            setAnzahlVarianten(4)
        Else
            TB_EnergEinsp_4.Enabled = False
            TB_GesKosten_4.Enabled = False
            TB_SowiKosten_4.Enabled = False
            TB_NeueMiete_4.Enabled = False
            TB_InstKosten_4.Enabled = False
            TB_RestNtgsDauer_4.Enabled = False
            TB_erwLeerstand_4.Enabled = False
            TB_MieteNachSan_4.Enabled = False
            TB_NachtrHerstKo_4.Enabled = False
            TB_EkZins_4.Enabled = False

            setAnzahlVarianten(3)
        End If
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub

    Private Sub Label19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label19.Click

    End Sub

    Private Sub TB_erwLeerstand_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_erwLeerstand_2.TextChanged

    End Sub

    Private Sub TB_EkZins_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_EkZins_2.TextChanged

    End Sub

    Private Sub TB_GesKosten_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_GesKosten_2.TextChanged

    End Sub

    Private Sub TB_NachtrHerstKo_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_NachtrHerstKo_2.TextChanged

    End Sub

    Private Sub TB_NeueMiete_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_NeueMiete_2.TextChanged

    End Sub

    Private Sub TB_InstKosten_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_InstKosten_2.TextChanged

    End Sub

    Private Sub TB_RestNtgsDauer_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_RestNtgsDauer_2.TextChanged

    End Sub

    Private Sub TB_MieteNachSan_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_MieteNachSan_2.TextChanged

    End Sub

    Private Sub TB_SowiKosten_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_SowiKosten_2.TextChanged

    End Sub

    Private Sub TB_RestNtgsDauer_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_RestNtgsDauer_3.TextChanged

    End Sub

    Private Sub TB_InstKosten_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_InstKosten_3.TextChanged

    End Sub

    Private Sub TB_MieteNachSan_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_MieteNachSan_3.TextChanged

    End Sub

    Private Sub TB_EkZins_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_EkZins_3.TextChanged

    End Sub

    Private Sub TB_erwLeerstand_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_erwLeerstand_3.TextChanged

    End Sub

    Private Sub TB_SowiKosten_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_SowiKosten_3.TextChanged

    End Sub

    Private Sub TB_NeueMiete_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_NeueMiete_3.TextChanged

    End Sub

    Private Sub TB_NachtrHerstKo_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_NachtrHerstKo_3.TextChanged

    End Sub

    Private Sub TB_GesKosten_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_GesKosten_3.TextChanged

    End Sub

    Private Sub TB_NeueMiete_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_NeueMiete_4.TextChanged

    End Sub

    Private Sub TB_EkZins_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_EkZins_4.TextChanged

    End Sub

    Private Sub TB_RestNtgsDauer_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_RestNtgsDauer_4.TextChanged

    End Sub

    Private Sub TB_MieteNachSan_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_MieteNachSan_4.TextChanged

    End Sub

    Private Sub TB_SowiKosten_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_SowiKosten_4.TextChanged

    End Sub

    Private Sub TB_erwLeerstand_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_erwLeerstand_4.TextChanged

    End Sub

    Private Sub TB_NachtrHerstKo_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_NachtrHerstKo_4.TextChanged

    End Sub

    Private Sub TB_GesKosten_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_GesKosten_4.TextChanged

    End Sub

    Private Sub TB_InstKosten_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_InstKosten_4.TextChanged

    End Sub
End Class
