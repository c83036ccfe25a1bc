Imports System.Reflection

''' <summary>The start, the About box and the Options dialog, as the menu opens them.</summary>
Public Class DemarrageTests

    ''' <summary>
    ''' Reads the non-public PictureZonePt field of Graph1 by reflection, because the plot's picture
    ''' box is not reachable any other way. If that field is renamed, GetField returns Nothing and
    ''' the chained GetValue call fails with a NullReferenceException.
    ''' </summary>
    Private Shared Function ZoneGraphique() As PictureBox
        Return CType(GetType(CynoLiaGraph).GetField("PictureZonePt", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Graph1), PictureBox)
    End Function

    <Fact>
    Public Sub LaFenetreSOuvreAvecLeGraphiqueLaLegendeEtLesMenus()
        NouveauProjet()
        Faire(Sub()
                  Assert.Equal("HouseSim | Simulateur de maison éco-énergétique | Nouveau Projet.par", F.Text)
                  Dim Zone = ZoneGraphique()
                  Assert.True(Zone.Parent.Visible)
                  Dim Image = CType(Zone.Image, Bitmap)
                  ' A black plot area crossed by the 12 x 10 grid in the grid colour.
                  Assert.Equal(Color.Black.ToArgb, Image.GetPixel(3, 3).ToArgb)
                  ' Image.Width / 12 is the x of the first vertical line of twelve columns,
                  ' rounded by CInt; a 600 pixel wide plot gives column 50. At row 3 that pixel
                  ' must be the grid colour, not the black background.
                  Assert.Equal(Color.DarkSlateGray.ToArgb, Image.GetPixel(CInt(Image.Width / 12), 3).ToArgb)
                  Assert.Equal(Color.GreenYellow, F.Legende1.ForeColor)
                  Assert.Equal(Color.Orange, F.Legende7.ForeColor)
                  Assert.Equal(3, F.tcSimulation.TabPages.Count)
                  Assert.Equal(0, F.ListView1.Items.Count)
                  ' The top-level menu items are cast and projected to their Text, so the captions
                  ' are compared in order, with the ampersands that mark access keys.
                  Assert.Equal({"&Fichier", "&Outils", "&Aide"}, F.MenuStrip.Items.Cast(Of ToolStripItem).Select(Function(M) M.Text))
              End Sub)
    End Sub

    <Fact>
    Public Sub LeGraphiquePlaceLesPointsDansSaZoneEtLesEtiquettesAuxLignes()
        Dim Graphe As CynoLiaGraph = Nothing
        Dim Zone As PictureBox = Nothing
        Faire(Sub()
                  Dim Hote As New Panel
                  Graphe = New CynoLiaGraph(Hote)
                  Graphe.NbCourbe = 2
                  ' The margins leave 130 - 30 = 100 by 115 - 15 = 100 pixels. Four columns and
                  ' two rows therefore put vertical lines every 25 pixels and one inner horizontal
                  ' line at 50.
                  Graphe.Width = 130 : Graphe.Height = 115
                  Graphe.XGridNumber = 4 : Graphe.YGridNumber = 2
                  ' The assertions below need this range to span the plot: x from 0 to 100 and y
                  ' from -10 to 10. With it, the two points land on the corners.
                  Graphe.SetRange(100, -10, 10)
                  Graphe.CynoLiaGraph_ColorList(1) = Color.Red
                  ' A curve from the bottom left corner to the top right corner.
                  Graphe.PlotXY(1, 0, -10)
                  Graphe.PlotXY(1, 100, 10)
                  Graphe.DessineGraph()
                  Zone = CType(GetType(CynoLiaGraph).GetField("PictureZonePt", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Graphe), PictureBox)
              End Sub)
        ' The plot area is what the 30 pixel left and 15 pixel bottom margins leave.
        Assert.Equal(New Rectangle(30, 0, 100, 100), Zone.Bounds)
        Dim Image = CType(Zone.Image, Bitmap)
        ' The diagonal runs from the bottom left (0, 100) to the top right (100, 0) of the 100 by
        ' 100 area, so the centre pixel (50, 50) lies on it and must be red.
        Assert.Equal(Color.Red.ToArgb, Image.GetPixel(50, 50).ToArgb)
        ' At x = 20 the diagonal is at y = 100 - 20 = 80. The pixel (20, 30) is above it and off
        ' the grid lines at 25, 50, 75 and 50, so it stays black.
        Assert.Equal(Color.Black.ToArgb, Image.GetPixel(20, 30).ToArgb)
        Dim Etiquettes = Zone.Parent.Controls.OfType(Of Label).Select(Function(L) L.Text).ToList()
        Assert.Equal({"25", "50", "75", "0"}, Etiquettes)
    End Sub

    <Fact>
    Public Sub AProposSAfficheEtSeFerme()
        NouveauProjet()
        Dim Vus As List(Of String) = Nothing
        Faire(Sub()
                  ' The answer is registered before the menu click, so it is ready when the About
                  ' box appears during PerformClick. The returned list gathers the captions of the
                  ' dialogs it answered.
                  Vus = Repondre(Sub(D) CType(D, About).btnOK.PerformClick())
                  F.ÀproposdeToolStripMenuItem.PerformClick()
              End Sub)
        Assert.Equal({"À propos de HouseSim"}, Vus)
        Assert.False(Lire(Function() HouseSim.My.MyProject.Forms.About.Visible))
    End Sub

    <Fact>
    Public Sub LesParametresMontrentLeProjetPrennentUneVilleEtSontGardes()
        NouveauProjet()
        Dim Lus As New List(Of String)
        Faire(Sub()
                  Repondre(Sub(D)
                               Dim O = CType(D, OptionsForm)
                               ' The Decimal values of the spin boxes go into a List(Of String)
                               ' through implicit conversion. That is why they are compared below
                               ' as the texts "8", "21" and "100".
                               Lus.AddRange({O.txtLatitude.Text, O.txtLongitude.Text, O.numTempSol.Value, O.numChauffageTempSet.Value, O.numChauffageEfficacite.Value})
                               ' FindString returns the index of the first item that starts with
                               ' the text. Choosing this city is what moves Latitude and Longitude
                               ' to the values checked after OK.
                               O.ComboBox1.SelectedIndex = O.ComboBox1.FindString("Montréal")
                               Dim Touche As New KeyPressEventArgs("a"c)
                               ' Raises the protected OnKeyPress so the box's own handler sees the
                               ' letter. The handler rejects it by turning KeyChar into the null
                               ' character, so the code recorded is 0.
                               Declencher(O.txtChauffageMaxPower, "OnKeyPress", Touche)
                               Lus.Add(AscW(Touche.KeyChar))
                               O.txtChauffageMaxPower.Text = "5"
                               O.btnOK.PerformClick()
                           End Sub)
                  F.OptionsToolStripMenuItem1.PerformClick()
              End Sub)
        ' Latitude and longitude go through CStr, so the expected text uses the current culture's
        ' decimal separator, as the text boxes do.
        Assert.Equal({CStr(45.4053), CStr(-71.9387), "8", "21", "100", "0"}, Lus)
        Assert.Equal(45.5017, Latitude)
        Assert.Equal(-73.5673, Longitude)
        Assert.Equal(5.0, ChauffageMaxPower)

        ' Opened again: the saved value is shown, and Annuler leaves it as it was.
        Lus.Clear()
        Faire(Sub()
                  Repondre(Sub(D)
                               Dim O = CType(D, OptionsForm)
                               Lus.Add(O.txtChauffageMaxPower.Text)
                               O.txtChauffageMaxPower.Text = "9"
                               O.btnCancel.PerformClick()
                           End Sub)
                  F.OptionsToolStripMenuItem1.PerformClick()
              End Sub)
        Assert.Equal({"5"}, Lus)
        ' Cancel discards the 9 typed in the box, so the value kept is still the 5 saved with OK.
        Assert.Equal(5.0, ChauffageMaxPower)
    End Sub
End Class
