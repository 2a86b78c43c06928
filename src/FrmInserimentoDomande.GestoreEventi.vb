' Event handlers for a leave-request form. They enable or disable each row's input controls from
' the row's checkbox. When a time field is left, they recompute either a filtered clock time from
' the employee's work schedule or a total of hours. They also drive employee selection and open
' the timecard and counters dialogs. Every row handler finds its row by comparing the sender's
' Name with hard-coded control names, so renaming a designer control silently stops its row from
' reacting. The employee selection writes editIDDipendente, iIDDipendente and sDatiDipendente and
' reloads data through CaricaDataSet; the time-filter handlers and btnCartellino read the textbox,
' while btnContatori reads the field.
#Region "Imports"

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports C1.Win.C1Input
Imports C1.Win.C1TrueDBGrid

#End Region

Partial Public Class FrmInserimentoDomande
    Inherits System.Windows.Forms.Form

#Region "Richiesta Allontanamento"
#Region "Gestore eventi"

    ''' <summary>
    ''' Handles all eight checkboxes of the grouped rows with the FD suffix. The Checked state of
    ''' checkbox N becomes the Enabled state of that row's day picker, time field and direction
    ''' combo, so a row is editable only while it is ticked. A sender whose name matches no Case
    ''' falls through the Select and changes nothing.
    ''' </summary>
    Private Sub chkFD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                   chkFD_1.CheckedChanged, chkFD_2.CheckedChanged, chkFD_3.CheckedChanged, chkFD_4.CheckedChanged, chkFD_5.CheckedChanged, chkFD_6.CheckedChanged, chkFD_7.CheckedChanged, chkFD_8.CheckedChanged
        ' DirectCast succeeds because the Handles clause wires only CheckBox controls to this
        ' method; wiring any other control type here would throw at this cast.
        Dim oChk As CheckBox = DirectCast(sender, CheckBox)

        ' Name is the designer name of the control, not its caption, so the Case strings must
        ' match the designer names exactly.
        Select Case CType(oChk, Control).Name
            Case "chkFD_1"
                ' For example, unticking chkFD_1 sets Enabled to False on dtpGiornoFD_1,
                ' editOrarioFD_1 and cbVersoFD_1 together.
                dtpGiornoFD_1.Enabled = oChk.Checked
                editOrarioFD_1.Enabled = oChk.Checked
                cbVersoFD_1.Enabled = oChk.Checked

            Case "chkFD_2"
                dtpGiornoFD_2.Enabled = oChk.Checked
                editOrarioFD_2.Enabled = oChk.Checked
                cbVersoFD_2.Enabled = oChk.Checked

            Case "chkFD_3"
                dtpGiornoFD_3.Enabled = oChk.Checked
                editOrarioFD_3.Enabled = oChk.Checked
                cbVersoFD_3.Enabled = oChk.Checked

            Case "chkFD_4"
                dtpGiornoFD_4.Enabled = oChk.Checked
                editOrarioFD_4.Enabled = oChk.Checked
                cbVersoFD_4.Enabled = oChk.Checked

            Case "chkFD_5"
                dtpGiornoFD_5.Enabled = oChk.Checked
                editOrarioFD_5.Enabled = oChk.Checked
                cbVersoFD_5.Enabled = oChk.Checked

            Case "chkFD_6"
                dtpGiornoFD_6.Enabled = oChk.Checked
                editOrarioFD_6.Enabled = oChk.Checked
                cbVersoFD_6.Enabled = oChk.Checked

            Case "chkFD_7"
                dtpGiornoFD_7.Enabled = oChk.Checked
                editOrarioFD_7.Enabled = oChk.Checked
                cbVersoFD_7.Enabled = oChk.Checked

            Case "chkFD_8"
                dtpGiornoFD_8.Enabled = oChk.Checked
                editOrarioFD_8.Enabled = oChk.Checked
                cbVersoFD_8.Enabled = oChk.Checked

        End Select
    End Sub

    ''' <summary>
    ''' Same pattern for the four rows of controls with the P suffix. Each row has a day picker,
    ''' from and to time fields and a type combo, and all four follow the row's checkbox.
    ''' </summary>
    Private Sub chkPermesso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPermesso1.CheckedChanged, chkPermesso2.CheckedChanged, _
    chkPermesso3.CheckedChanged, chkPermesso4.CheckedChanged
        Dim oChk As CheckBox = DirectCast(sender, CheckBox)

        Select Case CType(oChk, Control).Name
            Case "chkPermesso1"
                dtpGiornoP_1.Enabled = oChk.Checked
                editDalleOreP_1.Enabled = oChk.Checked
                editAlleOreP_1.Enabled = oChk.Checked
                cbPermesso1.Enabled = oChk.Checked

            Case "chkPermesso2"
                dtpGiornoP_2.Enabled = oChk.Checked
                editDalleOreP_2.Enabled = oChk.Checked
                editAlleOreP_2.Enabled = oChk.Checked
                cbPermesso2.Enabled = oChk.Checked

            Case "chkPermesso3"
                dtpGiornoP_3.Enabled = oChk.Checked
                editDalleOreP_3.Enabled = oChk.Checked
                editAlleOreP_3.Enabled = oChk.Checked
                cbPermesso3.Enabled = oChk.Checked

            Case "chkPermesso4"
                dtpGiornoP_4.Enabled = oChk.Checked
                editDalleOreP_4.Enabled = oChk.Checked
                editAlleOreP_4.Enabled = oChk.Checked
                cbPermesso4.Enabled = oChk.Checked
        End Select

    End Sub

    ''' <summary>
    ''' Same pattern for the eight rows of controls with no suffix. Each row has three controls: a
    ''' day picker, a from time and a to time. These rows have no combo to toggle.
    ''' </summary>
    Private Sub chkRep_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRep1.CheckedChanged, chkRep2.CheckedChanged, chkRep3.CheckedChanged, chkRep4.CheckedChanged, chkRep5.CheckedChanged, chkRep6.CheckedChanged, chkRep7.CheckedChanged, chkRep8.CheckedChanged
        Dim oChk As CheckBox = DirectCast(sender, CheckBox)

        Select Case CType(oChk, Control).Name
            Case "chkRep1"
                dtpGiorno1.Enabled = oChk.Checked
                editDalleOre1.Enabled = oChk.Checked
                editAlleOre1.Enabled = oChk.Checked

            Case "chkRep2"
                dtpGiorno2.Enabled = oChk.Checked
                editDalleOre2.Enabled = oChk.Checked
                editAlleOre2.Enabled = oChk.Checked

            Case "chkRep3"
                dtpGiorno3.Enabled = oChk.Checked
                editDalleOre3.Enabled = oChk.Checked
                editAlleOre3.Enabled = oChk.Checked

            Case "chkRep4"
                dtpGiorno4.Enabled = oChk.Checked
                editDalleOre4.Enabled = oChk.Checked
                editAlleOre4.Enabled = oChk.Checked

            Case "chkRep5"
                dtpGiorno5.Enabled = oChk.Checked
                editDalleOre5.Enabled = oChk.Checked
                editAlleOre5.Enabled = oChk.Checked

            Case "chkRep6"
                dtpGiorno6.Enabled = oChk.Checked
                editDalleOre6.Enabled = oChk.Checked
                editAlleOre6.Enabled = oChk.Checked

            Case "chkRep7"
                dtpGiorno7.Enabled = oChk.Checked
                editDalleOre7.Enabled = oChk.Checked
                editAlleOre7.Enabled = oChk.Checked

            Case "chkRep8"
                dtpGiorno8.Enabled = oChk.Checked
                editDalleOre8.Enabled = oChk.Checked
                editAlleOre8.Enabled = oChk.Checked

        End Select

    End Sub

    ''' <summary>
    ''' Only one checkbox is wired here, yet the name-based Select keeps the same shape as the other
    ''' row handlers, so more rows can be added as extra Case branches.
    ''' </summary>
    Private Sub chkAutocerticazione_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutocertificazione1.CheckedChanged
        Dim oChk As CheckBox = DirectCast(sender, CheckBox)

        Select Case CType(oChk, Control).Name
            Case "chkAutocertificazione1"
                ' Month/year picker and hours counter are enabled only while the checkbox is
                ' ticked.
                dtpMeseAnno1.Enabled = oChk.Checked
                nudTotOreAutocertificate1.Enabled = oChk.Checked
        End Select
    End Sub

    ''' <summary>
    ''' On leaving any of the eight time fields with the FD suffix, recomputes the matching filtered
    ''' time from the employee's work schedule for the day chosen in the same row. The order is:
    ''' commit the typed text, check that it parses as a date or time, load the schedule views for
    ''' that day, then filter. If the text is not a valid time, the filtered field keeps whatever it
    ''' showed before; it is not cleared.
    ''' </summary>
    Private Sub editOrarioFD_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editOrarioFD_1.Leave, editOrarioFD_2.Leave, editOrarioFD_3.Leave, editOrarioFD_4.Leave, editOrarioFD_5.Leave, editOrarioFD_6.Leave, _
            editOrarioFD_7.Leave, editOrarioFD_8.Leave
        Dim oEdit As C1TextBox = DirectCast(sender, C1TextBox)
        ' Both DataView locals start as Nothing and are handed to CaricaDataViewSchemaLavoro.
        ' FiltraTimbratura then reads dvSchemaLavoro, so the load call must run before the filter
        ' in each branch.
        Dim dvSchemaLavoro As DataView, dvFiltraggio As DataView
        Dim sOrario As String

        ' The schedule belongs to the employee, so nothing is computed while editIDDipendente
        ' holds zero or less, meaning no employee has been chosen.
        If CInt(editIDDipendente.Text) > 0 Then
            Select Case CType(oEdit, Control).Name
                Case "editOrarioFD_1"

                    ' UpdateValueWithCurrentText commits what the user typed into the C1TextBox
                    ' before the Text is tested and passed on.
                    oEdit.UpdateValueWithCurrentText()
                    ' IsDate accepts a bare time such as "08:30"; a blank or partial entry skips
                    ' the recomputation.
                    If IsDate(editOrarioFD_1.Text) Then
                        ' The day comes from the row's own picker, so changing only the picker
                        ' does not refresh the filtered time until this field is left again or the
                        ' direction changes.
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_1.Value, dvFiltraggio, dvSchemaLavoro)

                        ' The current direction text of the row's combo is passed together with
                        ' the two zero arguments, so the filtered result depends on both the time
                        ' and the direction.
                        sOrario = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_1.Text, cbVersoFD_1.Text)
                        editOrarioFiltratoFD_1.Text = sOrario
                    End If

                Case "editOrarioFD_2"

                    oEdit.UpdateValueWithCurrentText()
                    If IsDate(editOrarioFD_2.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_2.Value, dvFiltraggio, dvSchemaLavoro)

                        sOrario = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_2.Text, cbVersoFD_2.Text)
                        editOrarioFiltratoFD_2.Text = sOrario
                    End If


                Case "editOrarioFD_3"

                    oEdit.UpdateValueWithCurrentText()
                    If IsDate(editOrarioFD_3.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_3.Value, dvFiltraggio, dvSchemaLavoro)

                        sOrario = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_3.Text, cbVersoFD_3.Text)
                        editOrarioFiltratoFD_3.Text = sOrario
                    End If

                Case "editOrarioFD_4"

                    oEdit.UpdateValueWithCurrentText()
                    If IsDate(editOrarioFD_4.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_4.Value, dvFiltraggio, dvSchemaLavoro)

                        sOrario = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_4.Text, cbVersoFD_4.Text)
                        editOrarioFiltratoFD_4.Text = sOrario
                    End If

                Case "editOrarioFD_5"

                    oEdit.UpdateValueWithCurrentText()
                    If IsDate(editOrarioFD_5.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_5.Value, dvFiltraggio, dvSchemaLavoro)

                        sOrario = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_5.Text, cbVersoFD_5.Text)
                        editOrarioFiltratoFD_5.Text = sOrario
                    End If

                Case "editOrarioFD_6"

                    oEdit.UpdateValueWithCurrentText()
                    If IsDate(editOrarioFD_6.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_6.Value, dvFiltraggio, dvSchemaLavoro)

                        sOrario = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_6.Text, cbVersoFD_6.Text)
                        editOrarioFiltratoFD_6.Text = sOrario
                    End If

                Case "editOrarioFD_7"

                    oEdit.UpdateValueWithCurrentText()
                    If IsDate(editOrarioFD_7.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_7.Value, dvFiltraggio, dvSchemaLavoro)

                        sOrario = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_7.Text, cbVersoFD_7.Text)
                        editOrarioFiltratoFD_7.Text = sOrario
                    End If

                Case "editOrarioFD_8"

                    oEdit.UpdateValueWithCurrentText()
                    If IsDate(editOrarioFD_8.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_8.Value, dvFiltraggio, dvSchemaLavoro)

                        sOrario = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_8.Text, cbVersoFD_8.Text)
                        editOrarioFiltratoFD_8.Text = sOrario
                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Handles a change of direction in any of the eight combos with the FD suffix and repeats the
    ''' same schedule load and filter as the Leave handler. This keeps the filtered time in step
    ''' with the newly selected direction. No UpdateValueWithCurrentText call is made here, because
    ''' the time field is not being edited; its current Text is used as it stands.
    ''' </summary>
    Private Sub cbVersoFD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVersoFD_1.SelectedIndexChanged, cbVersoFD_2.SelectedIndexChanged, _
                cbVersoFD_3.SelectedIndexChanged, cbVersoFD_4.SelectedIndexChanged, cbVersoFD_5.SelectedIndexChanged, cbVersoFD_6.SelectedIndexChanged, cbVersoFD_7.SelectedIndexChanged, cbVersoFD_8.SelectedIndexChanged
        Dim oCB As ComboBox = DirectCast(sender, ComboBox)
        Dim dvSchemaLavoro As DataView, dvFiltraggio As DataView

        ' Same employee guard as the Leave handler; with no employee selected, changing the
        ' direction leaves the filtered time untouched.
        If CInt(editIDDipendente.Text) > 0 Then
            Select Case CType(oCB, Control).Name
                Case "cbVersoFD_1"
                    If IsDate(editOrarioFD_1.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_1.Value, dvFiltraggio, dvSchemaLavoro)
                        ' The combo's Text is read after the selection has changed, so the new
                        ' direction is the one used by FiltraTimbratura.
                        editOrarioFiltratoFD_1.Text = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_1.Text, cbVersoFD_1.Text)
                    End If

                Case "cbVersoFD_2"
                    If IsDate(editOrarioFD_2.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_2.Value, dvFiltraggio, dvSchemaLavoro)
                        editOrarioFiltratoFD_2.Text = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_2.Text, cbVersoFD_2.Text)
                    End If

                Case "cbVersoFD_3"
                    If IsDate(editOrarioFD_3.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_3.Value, dvFiltraggio, dvSchemaLavoro)
                        editOrarioFiltratoFD_3.Text = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_3.Text, cbVersoFD_3.Text)
                    End If

                Case "cbVersoFD_4"
                    If IsDate(editOrarioFD_4.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_4.Value, dvFiltraggio, dvSchemaLavoro)
                        editOrarioFiltratoFD_4.Text = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_4.Text, cbVersoFD_4.Text)
                    End If

                Case "cbVersoFD_5"
                    If IsDate(editOrarioFD_5.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_5.Value, dvFiltraggio, dvSchemaLavoro)
                        editOrarioFiltratoFD_5.Text = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_5.Text, cbVersoFD_5.Text)
                    End If

                Case "cbVersoFD_6"
                    If IsDate(editOrarioFD_6.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_6.Value, dvFiltraggio, dvSchemaLavoro)
                        editOrarioFiltratoFD_6.Text = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_6.Text, cbVersoFD_6.Text)
                    End If

                Case "cbVersoFD_7"
                    If IsDate(editOrarioFD_7.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_7.Value, dvFiltraggio, dvSchemaLavoro)
                        editOrarioFiltratoFD_7.Text = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_7.Text, cbVersoFD_7.Text)
                    End If

                Case "cbVersoFD_8"
                    If IsDate(editOrarioFD_8.Text) Then
                        CaricaDataViewSchemaLavoro(dsD_SchemaLavoro, dsD_FiltraggioOrario, dtpGiornoFD_8.Value, dvFiltraggio, dvSchemaLavoro)
                        editOrarioFiltratoFD_8.Text = FiltraTimbratura(dvSchemaLavoro, 0, 0, editOrarioFD_8.Text, cbVersoFD_8.Text)
                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Handles leaving either the from or the to field of the four rows with the P suffix. Both
    ''' names share one Case, so the row total is recomputed whichever end was edited. Unlike the FD
    ''' handlers, this one has no employee guard and clears the total when an end is not a valid
    ''' time.
    ''' </summary>
    Private Sub editPermesso_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editAlleOreP_1.Leave, editAlleOreP_2.Leave, _
        editDalleOreP_1.Leave, editDalleOreP_2.Leave, editAlleOreP_3.Leave, editAlleOreP_4.Leave, editDalleOreP_3.Leave, editDalleOreP_4.Leave
        Dim oEdit As C1TextBox = DirectCast(sender, C1TextBox)

        Select Case CType(oEdit, Control).Name
            Case "editDalleOreP_1", "editAlleOreP_1"
                ' Commits the typed text of the field being left before both ends are tested, so
                ' the value just typed is included.
                oEdit.UpdateValueWithCurrentText()

                ' Both ends must parse as dates or times; the other end is read from its current
                ' Text, which was committed when that field was left earlier.
                If IsDate(editDalleOreP_1.Text) AndAlso IsDate(editAlleOreP_1.Text) Then
                    ' The total comes from ModFunzioniUtili.CalcolaTotaleOre called with from, to
                    ' and two zero arguments, and its result is shown as text.
                    editTotaleOreP_1.Text = ModFunzioniUtili.CalcolaTotaleOre(editDalleOreP_1.Text, editAlleOreP_1.Text, 0, 0)
                Else
                    ' Clearing the total prevents a figure for an earlier pair of times from
                    ' staying visible after one end is blanked or made invalid.
                    editTotaleOreP_1.Text = ""
                End If

            Case "editDalleOreP_2", "editAlleOreP_2"
                oEdit.UpdateValueWithCurrentText()

                If IsDate(editDalleOreP_2.Text) AndAlso IsDate(editAlleOreP_2.Text) Then
                    editTotaleOreP_2.Text = ModFunzioniUtili.CalcolaTotaleOre(editDalleOreP_2.Text, editAlleOreP_2.Text, 0, 0)
                Else
                    editTotaleOreP_2.Text = ""
                End If

            Case "editDalleOreP_3", "editAlleOreP_3"
                oEdit.UpdateValueWithCurrentText()

                If IsDate(editDalleOreP_3.Text) AndAlso IsDate(editAlleOreP_3.Text) Then
                    editTotaleOreP_3.Text = ModFunzioniUtili.CalcolaTotaleOre(editDalleOreP_3.Text, editAlleOreP_3.Text, 0, 0)
                Else
                    editTotaleOreP_3.Text = ""
                End If

            Case "editDalleOreP_4", "editAlleOreP_4"
                oEdit.UpdateValueWithCurrentText()

                If IsDate(editDalleOreP_4.Text) AndAlso IsDate(editAlleOreP_4.Text) Then
                    editTotaleOreP_4.Text = ModFunzioniUtili.CalcolaTotaleOre(editDalleOreP_4.Text, editAlleOreP_4.Text, 0, 0)
                Else
                    editTotaleOreP_4.Text = ""
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Same from/to total logic for the eight rows with no suffix. Sixteen Leave events, the from
    ''' and to field of each row, map onto eight Case branches, and each branch writes only its own
    ''' row's total field.
    ''' </summary>
    Private Sub editReperibilita_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editDalleOre1.Leave, editDalleOre2.Leave, _
        editDalleOre3.Leave, editDalleOre4.Leave, editDalleOre5.Leave, editDalleOre6.Leave, editDalleOre7.Leave, editDalleOre8.Leave, editAlleOre1.Leave, editAlleOre2.Leave, editAlleOre3.Leave, editAlleOre4.Leave, _
            editAlleOre5.Leave, editAlleOre6.Leave, editAlleOre7.Leave, editAlleOre8.Leave
        Dim oEdit As C1TextBox = DirectCast(sender, C1TextBox)

        Select Case CType(oEdit, Control).Name
            Case "editDalleOre1", "editAlleOre1"
                oEdit.UpdateValueWithCurrentText()

                ' Total appears only when both ends of the row are valid times; otherwise the else
                ' branch blanks it.
                If IsDate(editDalleOre1.Text) AndAlso IsDate(editAlleOre1.Text) Then
                    editTotaleOre1.Text = ModFunzioniUtili.CalcolaTotaleOre(editDalleOre1.Text, editAlleOre1.Text, 0, 0)
                Else
                    editTotaleOre1.Text = ""
                End If

            Case "editDalleOre2", "editAlleOre2"
                oEdit.UpdateValueWithCurrentText()

                If IsDate(editDalleOre2.Text) AndAlso IsDate(editAlleOre2.Text) Then
                    editTotaleOre2.Text = ModFunzioniUtili.CalcolaTotaleOre(editDalleOre2.Text, editAlleOre2.Text, 0, 0)
                Else
                    editTotaleOre2.Text = ""
                End If

            Case "editDalleOre3", "editAlleOre3"
                oEdit.UpdateValueWithCurrentText()

                If IsDate(editDalleOre3.Text) AndAlso IsDate(editAlleOre3.Text) Then
                    editTotaleOre3.Text = ModFunzioniUtili.CalcolaTotaleOre(editDalleOre3.Text, editAlleOre3.Text, 0, 0)
                Else
                    editTotaleOre3.Text = ""
                End If

            Case "editDalleOre4", "editAlleOre4"
                oEdit.UpdateValueWithCurrentText()

                If IsDate(editDalleOre4.Text) AndAlso IsDate(editAlleOre4.Text) Then
                    editTotaleOre4.Text = ModFunzioniUtili.CalcolaTotaleOre(editDalleOre4.Text, editAlleOre4.Text, 0, 0)
                Else
                    editTotaleOre4.Text = ""
                End If

            Case "editDalleOre5", "editAlleOre5"
                oEdit.UpdateValueWithCurrentText()

                If IsDate(editDalleOre5.Text) AndAlso IsDate(editAlleOre5.Text) Then
                    editTotaleOre5.Text = ModFunzioniUtili.CalcolaTotaleOre(editDalleOre5.Text, editAlleOre5.Text, 0, 0)
                Else
                    editTotaleOre5.Text = ""
                End If

            Case "editDalleOre6", "editAlleOre6"
                oEdit.UpdateValueWithCurrentText()

                If IsDate(editDalleOre6.Text) AndAlso IsDate(editAlleOre6.Text) Then
                    editTotaleOre6.Text = ModFunzioniUtili.CalcolaTotaleOre(editDalleOre6.Text, editAlleOre6.Text, 0, 0)
                Else
                    editTotaleOre6.Text = ""
                End If

            Case "editDalleOre7", "editAlleOre7"
                oEdit.UpdateValueWithCurrentText()

                If IsDate(editDalleOre7.Text) AndAlso IsDate(editAlleOre7.Text) Then
                    editTotaleOre7.Text = ModFunzioniUtili.CalcolaTotaleOre(editDalleOre7.Text, editAlleOre7.Text, 0, 0)
                Else
                    editTotaleOre7.Text = ""
                End If

            Case "editDalleOre8", "editAlleOre8"
                oEdit.UpdateValueWithCurrentText()

                If IsDate(editDalleOre8.Text) AndAlso IsDate(editAlleOre8.Text) Then
                    editTotaleOre8.Text = ModFunzioniUtili.CalcolaTotaleOre(editDalleOre8.Text, editAlleOre8.Text, 0, 0)
                Else
                    editTotaleOre8.Text = ""
                End If
        End Select
    End Sub

#End Region
#End Region

#Region "Gestione dipendenti"
    ''' <summary>
    ''' Opens the quick-selection dialog modally and, only on OK, copies the chosen employee's ID
    ''' and description into both the on-screen textboxes and the form fields. It then reloads the
    ''' form data. The action buttons are re-evaluated on every exit, including Cancel, from
    ''' iIDDipendente. After a Cancel they therefore keep reflecting the previously selected
    ''' employee.
    ''' </summary>
    Private Sub btnSelezionaDipendente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelezionaDipendente.Click
        Dim oFormSelezionaVeloce As New FrmSelezionaVeloce

        ' ShowDialog blocks until the dialog closes, so its iIDDipendente and sDatiDipendente can
        ' be read right after.
        oFormSelezionaVeloce.ShowDialog()
        If oFormSelezionaVeloce.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The textbox copy feeds the CInt guards in the handlers above and in btnCartellino;
            ' the field copy is what btnContatori and the button enabling use.
            editIDDipendente.Text = oFormSelezionaVeloce.iIDDipendente
            editDatiDipendente.Text = oFormSelezionaVeloce.sDatiDipendente
            iIDDipendente = oFormSelezionaVeloce.iIDDipendente
            sDatiDipendente = oFormSelezionaVeloce.sDatiDipendente

            ' CaricaDataSet runs after the ID has been stored, so any reload that depends on the
            ' selected employee sees the new value.
            CaricaDataSet()

        End If
        ' An ID of zero leaves the four employee-specific buttons disabled.
        btnRegistra.Enabled = (iIDDipendente <> 0)
        btnCartellino.Enabled = (iIDDipendente <> 0)
        btnContatori.Enabled = (iIDDipendente <> 0)
        btnRichiesteVisiteFiscali.Enabled = (iIDDipendente <> 0)
    End Sub

    ''' <summary>
    ''' Opens the timecard view in read-only "Visione" mode for the employee in the textbox,
    ''' covering a window of roughly four months that ends with a reference month. When the textbox
    ''' ID is not positive, only a warning is shown.
    ''' </summary>
    Private Sub btnCartellino_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCartellino.Click
        If CInt(editIDDipendente.Text) > 0 Then
            ' Reference date: after the 10th of the month it is today, otherwise the same day one
            ' month earlier. IIf evaluates both arguments before choosing and returns an Object
            ' that is converted to Date here.
            Dim dData As Date = IIf(Now.Day > 10, Now, DateAdd(DateInterval.Month, -1, Now))
            Dim frmTimbratureDipTabellone As New FrmDipTabellone()

            frmTimbratureDipTabellone.sModalitaForm = "Visione"
            frmTimbratureDipTabellone.iIDDipendente = CInt(editIDDipendente.Text())
            frmTimbratureDipTabellone.sDatiDipendente = editDatiDipendente.Text
            ' Worked example: on day 15 of month M the window runs from the first day of M-3 to
            ' the last day of M. On day 5 of month M the reference falls in M-1, so the window
            ' runs from the first day of M-4 to the last day of M-1.
            frmTimbratureDipTabellone.dData = ModFunzioniUtili.PrimoGiornoMese(DateAdd(DateInterval.Month, -3, dData))
            frmTimbratureDipTabellone.dData1 = ModFunzioniUtili.UltimoGiornoMese(dData)
            ' No day is passed for highlighting in the opened timecard.
            frmTimbratureDipTabellone.dDataInEvidenza = Nothing
            frmTimbratureDipTabellone.ShowDialog()
        Else
            ' Reached when the textbox ID is zero or negative, meaning no employee has been picked
            ' yet.
            MessageBox.Show("Nessun dipendente selezionato.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Opens the counters dialog for the employee stored in the form fields. There is no ID check
    ''' here because btnContatori is enabled only when iIDDipendente is not zero.
    ''' </summary>
    Private Sub btnContatori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContatori.Click
        Dim oDipContatori As New FrmDipContatori

        oDipContatori.iIDDipendente = iIDDipendente
        oDipContatori.sDatiDipendente = sDatiDipendente
        oDipContatori.ShowDialog()
    End Sub

#End Region

End Class
