' Handles Form1's events and moves values between its controls and the shared simulation
' variables. On load it sets defaults, builds an eight-curve temperature graph next to the legend
' with matching legend colours, and then calls InitialiseProjet. The MiseAJourChamps routines fill
' the simulation, options and surface controls from the variables, and the MiseAJourParametres
' routines read them back, so the save handler calls the read-back side first. Surfaces sit in the
' Surface array with NbSurface counting the used slots. Adding one grows the array, and
' MiseAJourChampsSurface brings the list view and detail fields into line with it.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Initialisation des paramètres par défaut
        '----------------------------------------

        NbSurface = 0
        DegagerLesChiffres(Me)

        'Initialisation du séparateur des décimales
        DecimalSeparator = CChar(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)

        'Titre de la fenêtre
        HouseNameFile = HOUSE_FILE_DEFAULT_NAME
        Me.Text = "HouseSim | Simulateur de maison éco-énergétique | " & HouseNameFile

        'Création et affichaged du graphique des températures
        '---------------------------------------------------------------------------------

        'créer une instance du graphique
        Graph1 = New CynoLiaGraph(Me)

        'régler le nombre de courbes
        Graph1.NbCourbe = 8

        'placer le graphique en haut à droite
        Graph1.Top = gbLegende.Top
        ' The graph is as tall as the legend box and is placed at an x equal to the legend's
        ' width.
        Graph1.Left = gbLegende.Width
        Graph1.Height = gbLegende.Height
        ' The graph takes the width that remains after both group boxes and a 25-pixel margin. For
        ' example, 1200 − 300 − 200 − 25 = 675.
        Graph1.Width = Me.Width - gbSurfaces.Width - gbLegende.Width - 25

        'paramétrer le graph
        Graph1.XGridNumber = 12
        ' With ten divisions over −30 to 30, each horizontal grid step is 6 units, and twelve
        ' divisions over an XSize of 1440 give 120 units per vertical grid line.
        Graph1.YGridNumber = 10
        Graph1.YMin = -30
        Graph1.YMax = 30
        Graph1.XSize = 1440

        'paramétrer les couleurs du graph
        'Les couleurs sont celles présentes dernière la legende des températures dans l'interface graphique

        Graph1.CynoLiaGraph_ColorList(0) = Color.White
        ' Colour 0 has no legend label; Legende1 to Legende7 take colours 1 to 7.
        Graph1.CynoLiaGraph_ColorList(1) = Color.GreenYellow
        Graph1.CynoLiaGraph_ColorList(2) = Color.Orchid
        Graph1.CynoLiaGraph_ColorList(3) = Color.Yellow
        Graph1.CynoLiaGraph_ColorList(4) = Color.OrangeRed
        Graph1.CynoLiaGraph_ColorList(5) = Color.Cyan
        Graph1.CynoLiaGraph_ColorList(6) = Color.Blue
        Graph1.CynoLiaGraph_ColorList(7) = Color.Orange

        'Paramétrer la couleur dans la légende
        Legende1.ForeColor = Graph1.CynoLiaGraph_ColorList(1)
        Legende2.ForeColor = Graph1.CynoLiaGraph_ColorList(2)
        Legende3.ForeColor = Graph1.CynoLiaGraph_ColorList(3)
        Legende4.ForeColor = Graph1.CynoLiaGraph_ColorList(4)
        Legende5.ForeColor = Graph1.CynoLiaGraph_ColorList(5)
        Legende6.ForeColor = Graph1.CynoLiaGraph_ColorList(6)
        Legende7.ForeColor = Graph1.CynoLiaGraph_ColorList(7)

        ' Called last, once Graph1 and DecimalSeparator are set.
        InitialiseProjet()

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        ' ReDim takes the upper bound, so with NbSurface = 2 the array grows to three slots,
        ' keeping the old ones. The new slot 2 is named "Surface2", and NbSurface becomes 3.
        ReDim Preserve Surface(NbSurface)
        Surface(NbSurface) = New cSurface
        Surface(NbSurface).Nom = "Surface" & NbSurface
        NbSurface = NbSurface + 1

        ' Redraws the list so that the new surface gets its row.
        MiseAJourChampsSurface()

    End Sub

    Private Sub btnMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMore.Click

        ' Only hides the detail group box; nothing in the surface data changes.
        gbSurfaceDetails.Visible = False

    End Sub

    Private Sub EnregistrersousToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnregistrersousToolStripMenuItem1.Click

        Dim dlg As New SaveFileDialog()
        dlg.DefaultExt = "par"
        dlg.FileName = HouseNameFile
        dlg.Filter = "Fichier de Paramètres (*.par)|*.par"
        dlg.RestoreDirectory = True

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            HouseNameFile = dlg.FileName

            If HouseNameFile IsNot "" Then
                ' The simulation tab fields are copied into their variables before SauveParametres
                ' runs. The title is updated only after that save call.
                MiseAJourParametresSimulation()
                SauveParametres()

                Me.Text = "HouseSim | Simulateur de maison éco-énergétique | " & HouseNameFile
            End If

        End If

    End Sub

    ''' <summary>
    ''' ValueChanged also fires when MiseAJourChampsSimulation sets the value in code, so at that
    ''' point SimTempExt picks up SimFixeTempExt if the value changes.
    ''' </summary>
    Private Sub numHF_TempExt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numHF_TempExt.ValueChanged

        'Dès que l'utilisateur change manuellement la température extérieure, cette valeur est imposée pour la simulation
        SimTempExt = numHF_TempExt.Value

    End Sub

    ''' <summary>
    ''' Scroll fires only when the user moves the bar, so setting Value in code leaves
    ''' SimSoleilEnsoleillement alone. A position of 75 gives 0.75.
    ''' </summary>
    Private Sub tbSimSoleilEnsoleillement_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSimSoleilEnsoleillement.Scroll

        'Actualisation de l'ensoleillement dès qu'il est modifié
        SimSoleilEnsoleillement = tbSimSoleilEnsoleillement.Value / 100

    End Sub

    ''' <summary>
    ''' Unlike Scroll, ValueChanged also fires when Value is set in code, so the label follows
    ''' MiseAJourChampsSimulation too.
    ''' </summary>
    Private Sub tbSimSoleilEnsoleillement_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSimSoleilEnsoleillement.ValueChanged

        'Le texte au dessus de la barre de défilement s'actualise avec le pourcentage souhaité
        lbSimSoleilEnsoleillement.Text = Str(tbSimSoleilEnsoleillement.Value) & "%"

    End Sub

    ''' <summary>
    ''' Writes the same variable as the other sunshine bar, so whichever bar was moved last decides
    ''' the value.
    ''' </summary>
    Private Sub tbSimSoleilEnsoleillementB_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSimSoleilEnsoleillementB.Scroll

        'Actualisation de l'ensoleillement dès qu'il est modifié
        SimSoleilEnsoleillement = tbSimSoleilEnsoleillementB.Value / 100

    End Sub

    Private Sub tbSimSoleilEnsoleillementB_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSimSoleilEnsoleillementB.ValueChanged

        'Le texte au dessus de la barre de défilement s'actualise avec le pourcentage souhaité
        lbSimSoleilEnsoleillementB.Text = Str(tbSimSoleilEnsoleillementB.Value) & "%"

    End Sub

    Private Sub dtHF_Moment_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHF_Moment.ValueChanged

        Dim ValAltitude As Double
        Dim ValAzimut As Double

        Try
            ' The project's own site is used. If the calculation throws, the three result boxes
            ' keep their previous values.
            CalculPositionSoleil(dtHF_Moment.Value, Latitude, Longitude, ValAzimut, ValAltitude)
            txtCS_Azimut.Text = CStr(ValAzimut)
            txtCS_Altitude.Text = CStr(ValAltitude)
            ' The ground-level radiation is computed from the altitude alone.
            txtCS_Rayonnement.Text = CStr(CalculEnsoleillementAuSol(ValAltitude))

        Catch

        End Try

    End Sub


    'Vrai pendant que les champs de détail sont remplis à partir d'une surface
    Private Remplissage As Boolean

    Public Sub MiseAJourChampsSimulation()
        ' Setting these controls raises their ValueChanged handlers, which updates the sunshine
        ' labels and SimTempExt. Each value must lie inside its control's range, or the assignment
        ' throws.
        dtHF_Moment.Value = SimFixeDateHeure
        numHF_TempExt.Value = SimFixeTempExt
        ' The fraction is shown as a percentage: 0.4 gives a position of 40 on both bars.
        tbSimSoleilEnsoleillement.Value = SimSoleilEnsoleillement * 100
        tbSimSoleilEnsoleillementB.Value = SimSoleilEnsoleillement * 100
        dtJ_Date.Value = SimJourDate
        numJ_TempExtMin.Value = SimJourTempExtMin
        numJ_TempExtMax.Value = SimJourTempExtMax
        txtA_DonneesMeteo.Text = SimAnnuelleDonneesMeteo
        dtA_DateDebut.Value = SimAnnuelleDateDepart
        dtA_DateFin.Value = SimAnnuelleDateFin
    End Sub

    Public Sub MiseAJourParametresSimulation()
        ' Does the reverse of MiseAJourChampsSimulation. For the sunshine value, a B-bar position
        ' of 60 on tab 1 gives 0.6, and on any other tab the main bar is read.
        SimFixeDateHeure = dtHF_Moment.Value
        SimFixeTempExt = numHF_TempExt.Value
        ' The Journée tab has its own sunshine bar; the other tabs use the Heure Fixe one.
        SimSoleilEnsoleillement = IIf(tcSimulation.SelectedIndex = 1, tbSimSoleilEnsoleillementB.Value, tbSimSoleilEnsoleillement.Value) / 100
        SimJourDate = dtJ_Date.Value
        SimJourTempExtMin = numJ_TempExtMin.Value
        SimJourTempExtMax = numJ_TempExtMax.Value
        SimAnnuelleDonneesMeteo = txtA_DonneesMeteo.Text
        SimAnnuelleDateDepart = dtA_DateDebut.Value
        SimAnnuelleDateFin = dtA_DateFin.Value
    End Sub

    ''' <summary>
    ''' Efficiencies are stored as fractions and shown as percentages. For example, 0.85 appears as
    ''' 85.
    ''' </summary>
    Public Sub MiseAJourChampsOptions()
        With OptionsForm
            .txtLatitude.Text = Latitude
            .txtLongitude.Text = Longitude
            .numTempSol.Value = TempSol
            .numOrientationMaison.Value = OrientationMaison
            .numChauffageTempSet.Value = ChauffageSetPoint
            .numChauffageEfficacite.Value = ChauffageEfficacite * 100
            .txtChauffageMaxPower.Text = ChauffageMaxPower
            .numChauffageNbPers.Value = ChauffageNbPersonne
            .txtChauffageCout.Text = ChauffageCout
            .numClimTempSet.Value = ClimSetPoint
            .numClimEfficacite.Value = ClimEfficacite * 100
            .txtClimMaxPower.Text = ClimMaxPower
            .txtClimCout.Text = ClimCout
            .txtEchangeurDebit.Text = EchangeurDebit
            .numEchangeEfficacite.Value = EchangeurEfficacite * 100
            .txtFuites.Text = FuitesDebit
            .txtVolumeInterieur.Text = VolumeInterieur
            .txtVolumeBeton.Text = VolumeBeton
            .txtVolumeEau.Text = VolumeEau
        End With
    End Sub

    Public Sub MiseAJourParametresOptions()
        With OptionsForm
            ' Text fields are parsed by MonCDbl using the separator read from the current culture
            ' in Form1_Load, so that must have run first. Up-down fields are copied directly, and
            ' efficiencies are divided back to fractions.
            Latitude = MonCDbl(.txtLatitude.Text, DecimalSeparator)
            Longitude = MonCDbl(.txtLongitude.Text, DecimalSeparator)
            TempSol = .numTempSol.Value
            OrientationMaison = .numOrientationMaison.Value
            ChauffageSetPoint = .numChauffageTempSet.Value
            ChauffageEfficacite = .numChauffageEfficacite.Value / 100
            ChauffageMaxPower = MonCDbl(.txtChauffageMaxPower.Text, DecimalSeparator)
            ChauffageNbPersonne = .numChauffageNbPers.Value
            ChauffageCout = MonCDbl(.txtChauffageCout.Text, DecimalSeparator)
            ClimSetPoint = .numClimTempSet.Value
            ClimEfficacite = .numClimEfficacite.Value / 100
            ClimMaxPower = MonCDbl(.txtClimMaxPower.Text, DecimalSeparator)
            ClimCout = MonCDbl(.txtClimCout.Text, DecimalSeparator)
            EchangeurDebit = MonCDbl(.txtEchangeurDebit.Text, DecimalSeparator)
            EchangeurEfficacite = .numEchangeEfficacite.Value / 100
            FuitesDebit = MonCDbl(.txtFuites.Text, DecimalSeparator)
            VolumeInterieur = MonCDbl(.txtVolumeInterieur.Text, DecimalSeparator)
            VolumeBeton = MonCDbl(.txtVolumeBeton.Text, DecimalSeparator)
            VolumeEau = MonCDbl(.txtVolumeEau.Text, DecimalSeparator)
        End With
    End Sub

    ''' <summary>
    ''' One row per surface, its Tag the index in Surface: rows whose Tag is past NbSurface go and
    ''' new surfaces get a row. The first selected surface's values go into the detail fields.
    ''' </summary>
    Public Sub MiseAJourChampsSurface()
        ' Raised for the whole fill so the flag covers every assignment below.
        Remplissage = True
        ' Rows are removed from the end so that RemoveAt never shifts an index the loop has yet to
        ' visit.
        For I = ListView1.Items.Count - 1 To 0 Step -1
            If ListView1.Items(I).Tag >= NbSurface Then ListView1.Items.RemoveAt(I)
        Next
        ' Relies on the surviving rows carrying tags 0 to Count−1. With 2 rows and NbSurface = 4,
        ' rows tagged 2 and 3 are added; if Count already reaches NbSurface, nothing is added.
        For I = ListView1.Items.Count To NbSurface - 1
            ListView1.Items.Add(New ListViewItem(New String() {Surface(I).Nom, "", "", ""})).Tag = I
        Next
        ' Every row is rewritten, so renamed or edited surfaces show their current values. The
        ' surface type doubles as the image index.
        For Each Item As ListViewItem In ListView1.Items
            Item.Text = Surface(Item.Tag).Nom
            Item.ImageIndex = Surface(Item.Tag).Type
            ' CInt rounds to the nearest integer with halves going to even, and Str puts a leading
            ' space before non-negative numbers, so 12.5 shows as " 12".
            Item.SubItems(1).Text = Str(CInt(Surface(Item.Tag).PerteConduction))
            Item.SubItems(2).Text = Str(CInt(Surface(Item.Tag).PerteRadiative))
            Item.SubItems(3).Text = Str(CInt(Surface(Item.Tag).GainSolaire))
        Next
        If ListView1.SelectedItems.Count > 0 Then
            ' Only the first selected row fills the detail fields; with nothing selected they keep
            ' their old contents.
            With Surface(ListView1.SelectedItems(0).Tag)
                txtNomt.Text = .Nom
                cbType.SelectedIndex = .Type
                txtSuperficie.Text = .Superficie
                numOrientation.Value = .Orientation
                numInclinaison.Value = .Inclinaison
                numDifTempInt.Value = .DiffTempInt
                txtRSI.Text = .RSI
                ' Fractions become trackbar positions: a transparency of 0.3 becomes 30.
                tbTransparence.Value = .Transparence * 100
                tbEmissivite.Value = .Emissivite * 100
                txtGrandeurVertical.Text = .GrandeurVerticale
                txtAuventHauteur.Text = .AuventHauteur
                txtAuventProfondeur.Text = .AuventProfondeur
                tbAuventTransparence.Value = .AuventTransparence * 100
                ' The window group shows only for the Fenetre and Puit types.
                gbFenetre.Visible = (.Type = cSurface.EnumTypeSurface.Fenetre Or .Type = cSurface.EnumTypeSurface.Puit)
            End With
            ' Only a white back colour marks a value the user has changed since.
            numOrientation.BackColor = SystemColors.Window
            numInclinaison.BackColor = SystemColors.Window
            numDifTempInt.BackColor = SystemColors.Window
        End If
        ' Cleared again once every field has been filled.
        Remplissage = False
    End Sub

End Class
