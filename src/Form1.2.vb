Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Initialisation des paramètres par défaut
        '----------------------------------------

        NbSurface = 0

        'Initialisation du séparateur des décimales
        DecimalSeparator = CChar(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)

        'Titre de la fenêtre
        HouseNameFile = "Nouveau Projet.par"
        ' This title format is repeated after Save As. Keep both in the same form.
        Me.Text = "HouseSim | Simulateur de maison éco-énergétique | " & HouseNameFile

        'Création et affichaged du graphique des températures
        '---------------------------------------------------------------------------------

        'créer une instance du graphique
        Graph1 = New CynoLiaGraph(Me)

        'régler le nombre de courbes
        Graph1.NbCourbe = 8

        'placer le graphique en haut à droite
        Graph1.Top = gbLegende.Top
        ' Setting Left to the legend width puts the graph against the legend's right edge when the
        ' legend starts at x = 0.
        Graph1.Left = gbLegende.Width
        Graph1.Height = gbLegende.Height
        ' The graph gets the width left beside both group boxes, with a 25 pixel margin. A 1200
        ' pixel form with 300 and 250 pixel boxes gives a width of 625.
        Graph1.Width = Me.Width - gbSurfaces.Width - gbLegende.Width - 25

        'paramétrer le graph
        Graph1.XGridNumber = 12
        Graph1.YGridNumber = 10
        Graph1.YGridNumber = 10
        Graph1.YGridNumber = 10
        Graph1.YMin = -30
        Graph1.YMax = 30
        Graph1.XSize = 1440

        'paramétrer les couleurs du graph
        'Les couleurs sont celles présentes dernière la legende des températures dans l'interface graphique

        Graph1.CynoLiaGraph_ColorList(0) = Color.White
        ' Index 0 has no legend label. Legende1 to Legende7 take colours 1 to 7 below, so a colour
        ' changed here also changes its label.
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

        InitialiseProjet()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' ReDim Preserve keeps the existing surfaces and grows the array to NbSurface + 1 slots,
        ' so the new surface goes in index NbSurface. With two surfaces (indices 0 and 1), the
        ' upper bound becomes 2 and the new one is named "Surface2".
        ReDim Preserve Surface(NbSurface)
        Surface(NbSurface) = New cSurface
        Surface(NbSurface).Nom = "Surface" & NbSurface
        ' The count is raised only after naming, because the name uses the zero-based index.
        ' NbSurface then stays equal to the number of surfaces.
        NbSurface = NbSurface + 1

        MiseAJourChampsSurface()

    End Sub

    Private Sub btnMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMore.Click

        gbSurfaceDetails.Visible = False

    End Sub

    Private Sub EnregistrersousToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnregistrersousToolStripMenuItem1.Click

        Dim dlg As New SaveFileDialog()
        dlg.DefaultExt = "par"
        ' The dialog proposes the current name, which is "Nouveau Projet.par" for a new project.
        dlg.FileName = HouseNameFile
        dlg.Filter = "Fichier de Paramètres (*.par)|*.par"
        dlg.RestoreDirectory = True

        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' The chosen full path replaces the name before saving, so the save and the title both
            ' use it.
            HouseNameFile = dlg.FileName

            If HouseNameFile IsNot "" Then
                MiseAJourParametresSimulation()
                SauveParametres()

                Me.Text = "HouseSim | Simulateur de maison éco-énergétique | " & HouseNameFile
            End If

        End If

    End Sub

    Private Sub numHF_TempExt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Dès que l'utilisateur change manuellement la température extérieure, cette valeur est imposée pour la simulation
        SimTempExt = numHF_TempExt.Value

    End Sub

    Private Sub tbHF_Ensoleillement_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Actualisation de l'ensoleillement dès qu'il est modifié
        SimSoleilEnsoleillement = tbSimSoleilEnsoleillement.Value / 100

    End Sub

    Private Sub tbSimSoleilEnsoleillement_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Le texte au dessus de la barre de défilement s'actualise avec le pourcentage souhaité
        lbSimSoleilEnsoleillement.Text = Str(tbSimSoleilEnsoleillement.Value) & "%"

    End Sub

    Private Sub tbSimSoleilEnsoleillementB_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSimSoleilEnsoleillementB.Scroll

        'Actualisation de l'ensoleillement dès qu'il est modifié
        SimSoleilEnsoleillement = tbSimSoleilEnsoleillementB.Value / 100

    End Sub

    Private Sub tbSimSoleilEnsoleillementB_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSimSoleilEnsoleillementB.ValueChanged

        'Le texte au dessus de la barre de défilement s'actualise avec le pourcentage souhaité
        lbSimSoleilEnsoleillementB.Text = Str(tbSimSoleilEnsoleillementB.Value) & "%"

    End Sub

    Private Sub dtHF_Moment_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim ValAltitude As Double
        Dim ValAzimut As Double

        Try
            ' CDbl reads the latitude and longitude text with the current culture. If the parsing
            ' or the calculation throws, the three result boxes keep their previous values.
            CalculPositionSoleil(dtHF_Moment.Value, CDbl(OptionsForm.txtLatitude.Text), CDbl(OptionsForm.txtLongitude.Text), ValAzimut, ValAltitude)
            txtCS_Azimut.Text = CStr(ValAzimut)
            txtCS_Altitude.Text = CStr(ValAltitude)
            ' The ground radiation depends only on the altitude read from the call above, so it
            ' must come after that call.
            txtCS_Rayonnement.Text = CStr(CalculEnsoleillementAuSol(ValAltitude))

        Catch

        End Try

    End Sub


End Class
