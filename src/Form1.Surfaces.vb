' Event handlers of the main form that edit the annual simulation settings and the list of
' building surfaces. Each ListView1 row holds in its Tag the index of its cSurface in the shared
' Surface array, whose first NbSurface entries are in use. Every detail handler writes its
' control's value through that index to the surface of each selected row. Numeric up-down controls
' turn white when their value changes, and their Leave handlers write only while the control is
' white. The Remplissage flag stops the selection and type handlers while fields are being filled,
' and DateAnnuelleChangee is raised whenever the dates or the weather file change.
Option Explicit On
Imports System.IO.Ports 'Support du port sériel
Imports HouseSim.Formules_variables

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub dtA_DateDebut_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtA_DateDebut.Leave
        ' Only the date parts are compared, so a start later on the same day as the end is left
        ' alone. Otherwise the end is pulled forward to the start, so leaving the start picker
        ' never leaves the range reversed.
        If dtA_DateDebut.Value.Date > dtA_DateFin.Value.Date Then dtA_DateFin.Value = dtA_DateDebut.Value
    End Sub

    Private Sub dtA_DateFin_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtA_DateFin.Leave
        ' Mirror of the start rule: an end before the start pulls the start back to it. The
        ' assignment fires ValueChanged, which raises DateAnnuelleChangee too.
        If dtA_DateDebut.Value.Date > dtA_DateFin.Value.Date Then dtA_DateDebut.Value = dtA_DateFin.Value
    End Sub

    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        ' The dialog opens on the current weather file and lists only .wy2 files. On cancel
        ' nothing is changed.
        Dim fileDonneesMeteo As New OpenFileDialog
        fileDonneesMeteo.DefaultExt = "wy2"
        fileDonneesMeteo.FileName = SimAnnuelleDonneesMeteo
        fileDonneesMeteo.Filter = "Fichier Météo (*.wy2)|*.wy2"
        fileDonneesMeteo.RestoreDirectory = True
        If fileDonneesMeteo.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            SimAnnuelleDonneesMeteo = fileDonneesMeteo.FileName
            txtA_DonneesMeteo.Text = SimAnnuelleDonneesMeteo
            ' A new weather file counts as a change of the annual run, like a date change.
            DateAnnuelleChangee = True
        End If
    End Sub

    Private Sub dtA_DateDebut_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtA_DateDebut.ValueChanged
        ' Every change of either picker flags the annual simulation as changed, including the
        ' corrections made by the Leave handlers.
        DateAnnuelleChangee = True
    End Sub

    Private Sub dtA_DateFin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtA_DateFin.ValueChanged
        DateAnnuelleChangee = True
    End Sub

    Private Sub tcSimulation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcSimulation.SelectedIndexChanged
        ' The sunshine setting is read, as a fraction, from the slider of the tab that becomes
        ' active: a slider at 75 gives 0.75. Other tabs leave the value as it was.
        If tcSimulation.SelectedIndex = 0 Then
            SimSoleilEnsoleillement = tbSimSoleilEnsoleillement.Value / 100
        ElseIf tcSimulation.SelectedIndex = 1 Then
            SimSoleilEnsoleillement = tbSimSoleilEnsoleillementB.Value / 100
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Help text only; no setting is touched.
        MsgBox("Le facteur Solaire est le pourcentage d'énergie lumineuse qui traverse la fenêtre de l'extérieur vers l'intérieur." & vbCrLf &
               "Ce facteur peut aussi s'appeler SHGC, SC ou G." & vbCrLf &
               "exemple : -Simple Vitrage claire ~ 80-90%" & vbCrLf &
               "             -Double Vitrage avec pélicule Low-e ~ 40-45% " & vbCrLf &
               "             -Triple Vitrage avec pélicule Low-e ~ 35-40% " & vbCrLf &
               vbCrLf &
               "L'émissivité est le pourcentage d'énergie infrarouge sortant vers l'extérieur. " & vbCrLf &
               "exemple : -Simple Vitrage claire ~ 80-90%" & vbCrLf &
               "             -Vitrage avec pélicule Low-e ~ 10-15%")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Help text on U and R units only; no setting is touched.
        MsgBox("La conduction thermique (U) représente le nombre de Watts que traverse un matériaux d'une surface de 1 m² avec une différence de température d'un Kelvin." & vbCrLf &
               "Les unitées internationnale sont donc le W/m²K, mais d'autres unitées existe :" & vbCrLf &
               "La Cond. thermique Américain (aussi appelé U), en Btu/ft²·hr·°F , peut être convertie en W/m²K en le multipliant par 5,67827 :" & vbCrLf &
               "     0.32 Btu/ft²·hr·°F  x 5,67827 ~ 1.82 Wm²/K" & vbCrLf &
               "La résistance thermique (R) en m²K/W est l'inverse de la conduction : 1/R = U" & vbCrLf &
               vbCrLf &
               "La rés. ther. Américain (aussi appelé R) (ft²·hr·°F/Btu), peut être convertie en W/m²K avec cette formule : 5,67827 / R  = U (W/m²K)" & vbCrLf &
               " ex: R-5   = 1,135654 W/m²K" & vbCrLf &
               "     R-10  = 0,567827 W/m²K" & vbCrLf &
               "     R-15  = 0,378551 W/m²K" & vbCrLf &
               "     R-20  = 0,283914 W/m²K" & vbCrLf &
               "     R-30  = 0,189276 W/m²K" & vbCrLf &
               "     R-40  = 0,141957 W/m²K" & vbCrLf &
               "     R-50  = 0,113565 W/m²K")
    End Sub

    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick

        ' Determine what the last sort order was and change it.

        If ListView1.Sorting = Windows.Forms.SortOrder.Ascending Then
            ' The order flips on every header click whatever the column, so the first click on
            ' another column may sort it descending.
            ListView1.Sorting = Windows.Forms.SortOrder.Descending
        Else
            ListView1.Sorting = Windows.Forms.SortOrder.Ascending
        End If

        ' Assigning a new comparer makes the list re-sort at once by the clicked column in the
        ' order just chosen.
        ListView1.ListViewItemSorter = New ListViewItemComparer(e.Column, _
                                                  ListView1.Sorting)


    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem1.Click
        ' Runs before the modal dialog opens, so its work is done first. ShowDialog then blocks
        ' until the options window closes.
        MiseAJourChampsOptions()
        OptionsForm.ShowDialog()
    End Sub

    Private Sub ÀproposdeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÀproposdeToolStripMenuItem.Click
        About.ShowDialog()
    End Sub

    Public Sub FiltreZoneNumerique(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRSI.KeyPress, txtSuperficie.KeyPress, txtAuventProfondeur.KeyPress, txtAuventHauteur.KeyPress, txtGrandeurVertical.KeyPress
        ' Both '.' and ',' become DecimalSeparator, so either key types the same separator.
        If e.KeyChar = "." Or e.KeyChar = "," Then
            e.KeyChar = DecimalSeparator
        ElseIf e.KeyChar = vbBack Or e.KeyChar = "-" Then
        ElseIf e.KeyChar < "0" Or e.KeyChar > "9" Then
            ' Backspace and '-' pass untouched, and any other non-digit becomes the null char,
            ' which drops the key. Position is not checked, so a misplaced '-' or a second
            ' separator gets through here and is left to the conversion in the field's Leave
            ' handler.
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    Private Sub numOrientation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOrientation.ValueChanged
        ' Marks the control as edited by the user; the Leave handler writes to the surfaces only
        ' while the colour is white.
        sender.backcolor = Color.White
    End Sub

    Private Sub numOrientation_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numOrientation.Leave
        ' 360 becomes 0, and so does any larger value rather than its remainder. The assignment
        ' raises ValueChanged, which turns the control white, so the 0 is then written.
        If numOrientation.Value >= 360 Then numOrientation.Value = 0
        If sender.backcolor = Color.White Then
            ' Each selected row's surface gets the same orientation, found through the row's Tag.
            For i = 0 To ListView1.SelectedItems.Count - 1
                Surface(ListView1.SelectedItems(i).Tag).Orientation = numOrientation.Value
            Next
        End If
    End Sub


    Private Sub cbType_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbType.Leave
        ' The type index is stored as it is. The type's default values are applied by
        ' cbType_SelectedIndexChanged, not here.
        For i = 0 To ListView1.SelectedItems.Count - 1
            Surface(ListView1.SelectedItems(i).Tag).Type = cbType.SelectedIndex
        Next
        ' The RSI box text is written again to the selected surfaces, then the fields are
        ' refreshed from them.
        txtRSI_Leave(sender, e)
        MiseAJourChampsSurface()
    End Sub

    Private Sub tbEmissivite_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEmissivite.ValueChanged
        ' Str puts a leading space before a non-negative number, so 45 shows as " 45 %".
        lbEmissivite.Text = Str(tbEmissivite.Value) & " %"
    End Sub

    Private Sub tbAuventTransparence_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAuventTransparence.ValueChanged
        lbAuventTransparence.Text = Str(tbAuventTransparence.Value) & "%"
    End Sub

    Private Sub numInclinaison_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInclinaison.ValueChanged
        ' Same white-means-edited mark as numOrientation.
        sender.backcolor = Color.White
    End Sub

    Private Sub numDifTempInt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numDifTempInt.ValueChanged
        ' Same white-means-edited mark as numOrientation.
        sender.backcolor = Color.White
    End Sub

    Private Sub txtRSI_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRSI.Leave
        ' An empty box leaves the surfaces as they are.
        If txtRSI.Text <> "" Then
            Try
                For i = 0 To ListView1.SelectedItems.Count - 1
                    ' The text is converted implicitly to the type of RSI, and text that cannot
                    ' convert throws into the Catch. With no row selected the loop never runs, so
                    ' bad text is not reported.
                    Surface(ListView1.SelectedItems(i).Tag).RSI = txtRSI.Text
                Next
            Catch
                ' The box is cleared after the message, so leaving it again does nothing.
                MsgBox("La valeur n'est pas valide ") : txtRSI.Text = ""
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as txtRSI_Leave for the surface area: empty text is skipped, and bad text is
    ''' reported and cleared.
    ''' </summary>
    Private Sub txtSuperficie_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSuperficie.Leave
        If txtSuperficie.Text <> "" Then
            Try
                For i = 0 To ListView1.SelectedItems.Count - 1
                    Surface(ListView1.SelectedItems(i).Tag).Superficie = txtSuperficie.Text
                Next
            Catch
                MsgBox("La valeur n'est pas valide ") : txtSuperficie.Text = ""
            End Try
        End If
    End Sub
    Private Sub numInclinaison_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numInclinaison.Leave
        ' Written only once the value has been changed, which turns the control white.
        If sender.backcolor = Color.White Then
            For i = 0 To ListView1.SelectedItems.Count - 1
                Surface(ListView1.SelectedItems(i).Tag).Inclinaison = numInclinaison.Value
            Next
        End If
    End Sub
    Private Sub numDifTempInt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numDifTempInt.Leave
        ' Same white check before the interior temperature difference is written.
        If sender.backcolor = Color.White Then
            For i = 0 To ListView1.SelectedItems.Count - 1
                Surface(ListView1.SelectedItems(i).Tag).DiffTempInt = numDifTempInt.Value
            Next
        End If
    End Sub

    ''' <summary>
    ''' Track bars always write, with no white check: a slider at 35 stores 0.35 in each selected
    ''' surface.
    ''' </summary>
    Private Sub tbTransparence_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTransparence.Leave
        For i = 0 To ListView1.SelectedItems.Count - 1
            Surface(ListView1.SelectedItems(i).Tag).Transparence = tbTransparence.Value / 100
        Next
    End Sub
    Private Sub tbEmissivite_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbEmissivite.Leave
        ' Same percent-to-fraction rule: 12 gives 0.12.
        For i = 0 To ListView1.SelectedItems.Count - 1
            Surface(ListView1.SelectedItems(i).Tag).Emissivite = tbEmissivite.Value / 100
        Next
    End Sub
    Private Sub txtGrandeurVertical_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGrandeurVertical.Leave
        ' Same empty-skip and convert-or-clear pattern as txtRSI_Leave.
        If txtGrandeurVertical.Text <> "" Then
            Try
                For i = 0 To ListView1.SelectedItems.Count - 1
                    Surface(ListView1.SelectedItems(i).Tag).GrandeurVerticale = txtGrandeurVertical.Text
                Next
            Catch
                MsgBox("La valeur n'est pas valide ") : txtGrandeurVertical.Text = ""
            End Try
        End If
    End Sub

    Private Sub txtAuventHauteur_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAuventHauteur.Leave
        ' Same empty-skip and convert-or-clear pattern as txtRSI_Leave.
        If txtAuventHauteur.Text <> "" Then
            Try
                For i = 0 To ListView1.SelectedItems.Count - 1
                    Surface(ListView1.SelectedItems(i).Tag).AuventHauteur = txtAuventHauteur.Text
                Next
            Catch
                MsgBox("La valeur n'est pas valide ") : txtAuventHauteur.Text = ""
            End Try
        End If
    End Sub

    Private Sub txtAuventProfondeur_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAuventProfondeur.Leave
        ' Same empty-skip and convert-or-clear pattern as txtRSI_Leave.
        If txtAuventProfondeur.Text <> "" Then
            Try
                For i = 0 To ListView1.SelectedItems.Count - 1
                    Surface(ListView1.SelectedItems(i).Tag).AuventProfondeur = txtAuventProfondeur.Text
                Next
            Catch
                MsgBox("La valeur n'est pas valide ") : txtAuventProfondeur.Text = ""
            End Try
        End If
    End Sub

    Private Sub tbAuventTransparence_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAuventTransparence.Leave
        ' Percent slider stored as a fraction in each selected surface, with no white check.
        For i = 0 To ListView1.SelectedItems.Count - 1
            Surface(ListView1.SelectedItems(i).Tag).AuventTransparence = tbAuventTransparence.Value / 100
        Next
    End Sub

    Private Sub tbTransparence_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTransparence.ValueChanged
        lbTransparence.Text = Str(tbTransparence.Value) & "%"
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Nothing happens while fields are being filled, or when the selection becomes empty, for
        ' example during a delete. In that case the details panel keeps its state.
        If Remplissage Or ListView1.SelectedItems.Count = 0 Then Exit Sub
        gbSurfaceDetails.Visible = True
        ' The panel is refreshed from the selected surfaces.
        MiseAJourChampsSurface()
    End Sub

    ''' <summary>
    ''' e.Item is the index of the edited row, and its Tag leads to the surface to rename.
    ''' </summary>
    Private Sub ListView1_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles ListView1.AfterLabelEdit
        ' Label is Nothing when the edit is cancelled; the Nom setter refuses an empty name.
        Surface(ListView1.Items(e.Item).Tag).Nom = e.Label
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Only the first NbSurface entries are copied; slots past the count are dropped.
        Dim Restantes As New List(Of cSurface)(Surface.Take(NbSurface))
        For Each Item As ListViewItem In ListView1.SelectedItems
            ' Each selected row's surface is taken out of the copy. Surface itself still holds the
            ' old order.
            Restantes.Remove(Surface(Item.Tag))
        Next
        ' Rows are removed one at a time from the front of the selection, because removing while
        ' walking SelectedItems would change the collection being walked.
        Do While ListView1.SelectedItems.Count > 0
            ListView1.Items.Remove(ListView1.SelectedItems(0))
        Loop
        ' The rows that stay take the new index of their surface.
        For Each Item As ListViewItem In ListView1.Items
            ' Must run before Surface is replaced, since Surface(Item.Tag) still looks up the old
            ' index. With four surfaces and row 1 deleted, Restantes is s0, s2, s3, so tag 2
            ' becomes 1 and tag 3 becomes 2.
            Item.Tag = Restantes.IndexOf(Surface(Item.Tag))
        Next
        ' The array now holds exactly NbSurface entries.
        Surface = Restantes.ToArray()
        NbSurface = Restantes.Count
        ' The panel is hidden because no row remains selected.
        gbSurfaceDetails.Visible = False
    End Sub

    ''' <summary>
    ''' A type picked by the user brings that type's default values (the *_DFLT values) into the
    ''' selected surfaces; not while the fields are being filled from a surface.
    ''' </summary>
    Private Sub cbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbType.SelectedIndexChanged
        If Remplissage Then Exit Sub
        ' All values start at 0 and Vitrage at False. An index that matches no case, such as -1,
        ' therefore sets inclination, RSI and temperature difference to 0.
        Dim Incl, RSI, DiffTemp, Trans, Emiss As Double
        Dim Vitrage As Boolean = False
        Select Case cbType.SelectedIndex
            Case cSurface.EnumTypeSurface.Mur_exterieur
                Incl = MUR_EXT_INCL_DFLT : RSI = MUR_EXT_RSI_DFLT : DiffTemp = MUR_EXT_DIF_TEMP_INT_DFLT
            Case cSurface.EnumTypeSurface.Plafond_Vrai_Sous_Sol
                Incl = MUR_SS_INCL_DFLT : RSI = MUR_SS_RSI_DFLT : DiffTemp = MUR_SS_DIF_TEMP_INT_DFLT
            Case cSurface.EnumTypeSurface.Fenetre
                Incl = FEN_INCL_DFLT : RSI = FEN_RSI_DFLT : DiffTemp = FEN_DIF_TEMP_INT_DFLT
                ' Only the Fenetre and Puit cases set transparency and emissivity. Every other
                ' type leaves those fields of the surface as they were.
                Trans = FEN_TRANS_DFLT : Emiss = FEN_EMISS_DFLT : Vitrage = True
            Case cSurface.EnumTypeSurface.Puit
                Incl = PUIT_INCL_DFLT : RSI = PUIT_RSI_DFLT : DiffTemp = PUIT_DIF_TEMP_INT_DFLT
                Trans = PUIT_TRANS_DFLT : Emiss = PUIT_EMISS_DFLT : Vitrage = True
            Case cSurface.EnumTypeSurface.Plafond_Dessus
                Incl = PD_INCL_DFLT : RSI = PD_RSI_DFLT : DiffTemp = PD_DIF_TEMP_INT_DFLT
            Case cSurface.EnumTypeSurface.Plafond_Vide_Sanitaire
                Incl = PL_VS_INCL_DFLT : RSI = PL_VS_RSI_DFLT : DiffTemp = PL_VS_DIF_TEMP_INT_DFLT
            Case cSurface.EnumTypeSurface.Plancher_Sur_Sol
                Incl = PL_SS_INCL_DFLT : RSI = PL_SS_RSI_DFLT : DiffTemp = PL_SS_DIF_TEMP_INT_DFLT
            Case cSurface.EnumTypeSurface.Porte
                Incl = PORTE_INCL_DFLT : RSI = PORTE_RSI_DFLT : DiffTemp = PORTE_DIF_TEMP_INT_DFLT
        End Select
        For i = 0 To ListView1.SelectedItems.Count - 1
            With Surface(ListView1.SelectedItems(i).Tag)
                .Type = cbType.SelectedIndex
                .Inclinaison = Incl
                .RSI = RSI
                .DiffTempInt = DiffTemp
                ' In a single-line If the colon keeps both assignments under the condition.
                If Vitrage Then .Transparence = Trans : .Emissivite = Emiss
            End With
        Next
        ' The fields are refreshed from the surfaces so they show the new defaults.
        MiseAJourChampsSurface()
    End Sub
End Class
