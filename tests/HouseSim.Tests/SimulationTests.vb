''' <summary>The three runs of the Simulation panel, started with Départ as the user does.</summary>
Public Class SimulationTests

    ''' <summary>A house of a 100 m² wall (U 0.5), with its heating, cooling and air volume.</summary>
    Private Shared Sub Maison()
        NouveauProjet()
        Faire(Sub()
                  F.btnAdd.PerformClick()
                  Surface(0).Type = cSurface.EnumTypeSurface.Mur_exterieur : Surface(0).Superficie = 100 : Surface(0).RSI = 0.5
                  ChauffageMaxPower = 20 : ClimMaxPower = 20 : VolumeInterieur = 300
                  ChauffageEfficacite = 0.5 : ClimEfficacite = 2
              End Sub)
    End Sub

    Private Shared Sub Depart(ByVal Onglet As Integer)
        Faire(Sub()
                  F.tcSimulation.SelectedIndex = Onglet
                  F.btnDepart.PerformClick()
              End Sub)
    End Sub

    Private Shared Sub AttendreLaFin()
        Attendre(Function() Not F.BackgroundWorker1.IsBusy And F.btnDepart.Text = "Départ")
    End Sub

    Private Shared Sub Journee(ByVal Min As Integer, ByVal Max As Integer)
        Faire(Sub()
                  F.numJ_TempExtMin.Value = Min : F.numJ_TempExtMax.Value = Max
              End Sub)
        Depart(1)
        AttendreLaFin()
    End Sub

    ''' <summary>A weather file from 1 January 2026 with these hourly temperatures, in tenths of °C.</summary>
    Private Shared Function Meteo(ByVal Jours As Integer, ByVal Temperature As Func(Of Integer, Integer)) As String
        Dim Fichier = Path.Combine(Path.GetTempPath(), "HouseSim-" & Guid.NewGuid().ToString("N") & ".wy2")
        Dim Lignes As New List(Of String)
        For H = 0 To Jours * 24 - 1
            Dim Jour = New DateTime(2026, 1, 1).AddDays(H \ 24)
            Lignes.Add("STN001" & Jour.ToString("yyyyMMdd") & (H Mod 24 + 1).ToString("00") & "00000000 01800 00360 00000 0000 0000" & New String("0"c, 38) & Temperature(H).ToString().PadLeft(5) & "00000")
        Next
        File.WriteAllLines(Fichier, Lignes)
        Return Fichier
    End Function

    <Fact>
    Public Sub ChangerLeMomentMontreLeSoleilDuSite()
        NouveauProjet()
        Dim Lus As New List(Of String)
        Faire(Sub()
                  ' The project's site, as the options set it: at 60° N the summer noon sun is at 53.4°.
                  Latitude = 60
                  F.dtHF_Moment.Value = New DateTime(2026, 6, 21, 12, 0, 0)
                  Lus.AddRange({F.txtCS_Azimut.Text, F.txtCS_Altitude.Text, F.txtCS_Rayonnement.Text})
                  F.dtHF_Moment.Value = New DateTime(2026, 6, 21, 0, 0, 0)
                  Lus.AddRange({F.txtCS_Altitude.Text, F.txtCS_Rayonnement.Text})
              End Sub)
        Assert.InRange(CDbl(Lus(0)), 178, 182)
        Assert.InRange(CDbl(Lus(1)), 52.5, 54.5)
        Assert.InRange(CDbl(Lus(2)), 700, 1000)
        Assert.True(CDbl(Lus(3)) < 0)
        Assert.Equal("0", Lus(4))
    End Sub

    <Fact>
    Public Sub HeureFixeTourneSeMetEnPauseReprendEtSArrete()
        Maison()
        Faire(Sub() F.numHF_TempExt.Value = -10)
        Depart(0)
        Attendre(Function() PointeurOut > 3 And F.lbDuree.Text <> "0j 00:00:00")
        Dim Pause = Lire(Function()
                             F.btnDepart.PerformClick()
                             Return F.btnDepart.Text
                         End Function)
        Threading.Thread.Sleep(300)
        Dim Arrete = SimDuree
        Threading.Thread.Sleep(300)
        Assert.Equal({"Reprendre", Arrete.ToString}, {Pause, SimDuree.ToString})
        Faire(Sub() F.btnDepart.PerformClick())
        Attendre(Function() SimDuree > Arrete)
        Faire(Sub() F.btnArret.PerformClick())
        AttendreLaFin()
        Assert.Equal(-10.0, SimTempExt)
        Assert.NotEqual(" 0", Lire(Function() F.ListView1.Items(0).SubItems(1).Text))
        Assert.NotEqual("0.0", Lire(Function() F.txtTotalPerteConduction.Text))
    End Sub

    <Fact>
    Public Sub JourneeTourneUnJourSuitLaCourbeEtDonneLEnergieEtSonCout()
        Maison()
        Journee(-10, 0)
        Assert.Equal(1440, PointeurIn)
        ' Outside temperature in hundredths: the minimum at midnight, the maximum at noon.
        Assert.Equal({-1000, 0}, {TableauValeur(6, 0), TableauValeur(6, 720)})
        Faire(Sub()
                  Assert.Equal(Format(SimEnergieChauffage, "0.0"), F.txtTotalChauffagekWh.Text)
                  Assert.Equal(Format(SimEnergieChauffage * ChauffageCout, "0.00"), F.txtTotalChauffageArgent.Text)
                  Assert.Equal(Str(CInt(Surface(0).PerteConduction)), F.ListView1.Items(0).SubItems(1).Text)
                  Assert.Equal("Énergie en Wh", F.lbLegendeEnergie.Text)
              End Sub)
        Assert.True(SimEnergieChauffage > 0)
    End Sub

    <Fact>
    Public Sub UnChiffreTapeDansUneBoiteANombreEstPrisParLaSimulation()
        Maison()
        ' Typed as one keystroke into the spin box's text box, then the box is left.
        Faire(Sub()
                  F.tcSimulation.SelectedIndex = 1
                  F.numJ_TempExtMax.Value = 0
                  F.numJ_TempExtMax.Controls(0).Text = "5"
                  Declencher(F.numJ_TempExtMax, "OnLostFocus", EventArgs.Empty)
              End Sub)
        Depart(1)
        AttendreLaFin()
        Assert.Equal(500, TableauValeur(6, 720))
    End Sub

    <Fact>
    Public Sub ChauffageEtClimatisationCompensentLesPertesSelonLeurEfficaciteEtLeurMaximum()
        Maison()
        ' Heating covers the loss, divided by its efficiency, and the inside stays at the set point.
        Journee(-10, 0)
        Assert.Equal(SimEnergieConductionTotal / 0.5, SimEnergieChauffage, 6)
        Assert.Equal(0.0, SimEnergieClim)
        Assert.Equal(2100, TableauValeur(7, 1439))
        ' Cooling removes the gain, divided by its efficiency.
        Journee(30, 40)
        Assert.Equal(-SimEnergieConductionTotal / 2, SimEnergieClim, 6)
        Assert.Equal(0.0, SimEnergieChauffage)
        ' A heater too small runs at its maximum all day and the inside cools.
        ChauffageMaxPower = 0.2
        Journee(-10, 0)
        Assert.Equal(0.2 * 24, SimEnergieChauffage, 6)
        Assert.True(TableauValeur(7, 1439) < 2100)
    End Sub

    <Fact>
    Public Sub AnnuelleLitLeFichierChoisiEtTraceEnKWh()
        Maison()
        Dim Fichier = Meteo(3, Function(H) If(H < 24, -50, 50))
        Faire(Sub()
                  F.tcSimulation.SelectedIndex = 2
                  Repondre(Chemin(Fichier))
                  F.btnParcourir.PerformClick()
                  F.dtA_DateDebut.Value = New DateTime(2026, 1, 1, 9, 30, 0)
                  F.dtA_DateFin.Value = New DateTime(2026, 1, 3, 9, 30, 0)
              End Sub)
        Assert.Equal(Fichier, Lire(Function() F.txtA_DonneesMeteo.Text))
        Depart(2)
        AttendreLaFin()
        ' Two days under 95 days: 1440 points of two minutes each, from the file's own days.
        Assert.Equal(1440, PointeurIn)
        Assert.Equal({-50, 50}, {TableauValeur(6, 0), TableauValeur(6, 1439)})
        Assert.Equal({"Énergie en kWh", "Jours ->"}, Lire(Function() {F.lbLegendeEnergie.Text, F.LegendeX.Text}))
        Assert.True(SimEnergieChauffage > 0)
        ' Another file chosen for the same dates is the one read.
        Dim Autre = Meteo(3, Function(H) 70)
        Faire(Sub()
                  Repondre(Chemin(Autre))
                  F.btnParcourir.PerformClick()
              End Sub)
        Depart(2)
        AttendreLaFin()
        Assert.Equal(70, TableauValeur(6, 0))
        ' A day run after it plots its minutes one to one again.
        Journee(-10, 0)
        Assert.Equal(1440, MOYENNE_SPAN)
    End Sub

    <Fact>
    Public Sub AnnuelleDe95JoursOuPlusTraceLaMoyenneDeChaqueJour()
        NouveauProjet()
        ' The file also holds the end day, which the run does not reach.
        Dim Fichier = Meteo(101, Function(H) If(H Mod 2 = 0, 0, 100))
        Faire(Sub()
                  F.txtA_DonneesMeteo.Text = Fichier
                  F.dtA_DateDebut.Value = New DateTime(2026, 1, 1)
                  F.dtA_DateFin.Value = New DateTime(2026, 4, 11)
              End Sub)
        Depart(2)
        AttendreLaFin()
        Assert.Equal(100, PointeurIn)
        ' 0 and 10 °C hour after hour: every day's point is 5 °C, in tenths.
        Assert.Equal(Enumerable.Repeat(50, 100), Enumerable.Range(0, 100).Select(Function(P) TableauValeur(6, P)))
    End Sub

    <Fact>
    Public Sub DesDatesHorsDuFichierDonnentLeMessageDeSesDatesEtPasDeSimulation()
        NouveauProjet()
        Dim Fichier = Meteo(3, Function(H) 0)
        Dim Messages As List(Of String) = Nothing
        Faire(Sub()
                  F.txtA_DonneesMeteo.Text = Fichier
                  F.dtA_DateDebut.Value = New DateTime(2026, 2, 1)
                  F.dtA_DateFin.Value = New DateTime(2026, 2, 3)
                  Messages = Repondre(Clic(DialogResult.OK))
              End Sub)
        Depart(2)
        AttendreLaFin()
        Assert.Equal("Le fichier Météo ne contient pas l'intervale de date demandée, veuillez choisir une date entre " & New DateTime(2026, 1, 1).ToString & " et " & New DateTime(2026, 1, 3).ToString, Messages.Single())
        Assert.Equal(0, PointeurIn)
        ' A run that fails on its way says so.
        Faire(Sub()
                  F.dtA_DateDebut.Value = New DateTime(2026, 1, 2) : F.dtA_DateFin.Value = New DateTime(2026, 1, 2)
                  Messages = Repondre(Clic(DialogResult.OK))
              End Sub)
        Depart(2)
        AttendreLaFin()
        Attendre(Function() Messages.Count = 1)
        Assert.StartsWith("Erreur lors de la simulation", Messages.Single())
    End Sub
End Class
