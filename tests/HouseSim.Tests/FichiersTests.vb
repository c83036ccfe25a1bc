''' <summary>Project files (.par): New, Open, Save, Save As and Quit, through the Fichier menu.</summary>
Public Class FichiersTests

    Private Shared Function Temporaire(ByVal Extension As String) As String
        ' The GUID in "N" format, without hyphens, gives each call its own file name in the temp
        ' folder, so tests never share or overwrite a project file.
        Return Path.Combine(Path.GetTempPath(), "HouseSim-" & Guid.NewGuid().ToString("N") & Extension)
    End Function

    ''' <summary>A project with options, the three tabs' fields and three surfaces of different types.</summary>
    Private Shared Sub ProjetRempli()
        ' Starting from a fresh project means the values set below are the only changes from the
        ' defaults. A save and reopen can then tell each of them apart.
        NouveauProjet()
        Faire(Sub()
                  Latitude = 48.8566 : Longitude = 2.3522
                  ChauffageMaxPower = 12.5 : ChauffageEfficacite = 0.85 : ChauffageCout = 0.11 : ClimCout = 0.13
                  VolumeInterieur = 350 : VolumeBeton = 4.5 : FuitesDebit = 30
                  F.dtHF_Moment.Value = New DateTime(2026, 7, 1, 13, 30, 0)
                  F.tcSimulation.SelectedIndex = 0
                  F.numHF_TempExt.Value = 27
                  F.tbSimSoleilEnsoleillement.Value = 75
                  F.dtJ_Date.Value = New DateTime(2026, 1, 15)
                  F.numJ_TempExtMin.Value = -20 : F.numJ_TempExtMax.Value = -8
                  F.txtA_DonneesMeteo.Text = "/tmp/meteo.wy2"
                  F.dtA_DateDebut.Value = New DateTime(2026, 2, 1) : F.dtA_DateFin.Value = New DateTime(2026, 3, 1)
                  ' Each click adds one surface at the next index, so Surface(0) to Surface(2)
                  ' exist before their fields are set on the following lines.
                  For i = 0 To 2 : F.btnAdd.PerformClick() : Next
                  Surface(0).Type = cSurface.EnumTypeSurface.Mur_exterieur : Surface(0).Superficie = 40.5
                  Surface(1).Type = cSurface.EnumTypeSurface.Fenetre : Surface(1).Transparence = 0.45 : Surface(1).Orientation = 180
                  Surface(2).Type = cSurface.EnumTypeSurface.Porte : Surface(2).Nom = "Porte avant"
              End Sub)
    End Sub

    <Fact>
    Public Sub EnregistrerDemandeUnNomLaPremiereFoisPuisEcritLeMemeFichier()
        ProjetRempli()
        Dim Fichier = Temporaire(".par")
        Faire(Sub()
                  ' The project has no file yet, so the first save opens a file dialog; Chemin
                  ' answers it with the temporary path.
                  Repondre(Chemin(Fichier))
                  F.EnregistrerToolStripMenuItem1.PerformClick()
              End Sub)
        ' The caption now ends with the chosen path instead of the default project name, which
        ' shows the project took that file as its own.
        Assert.Equal("HouseSim | Simulateur de maison éco-énergétique | " & Fichier, Lire(Function() F.Text))
        Assert.Contains("Porte avant", File.ReadAllLines(Fichier))
        ' The second time no dialog opens and the same file takes the change.
        Dim Dialogues As List(Of String) = Nothing
        Faire(Sub()
                  F.numHF_TempExt.Value = 31
                  ' An answer is still registered so that any dialog opening on the second save
                  ' would be recorded. The empty list then proves none did.
                  Dialogues = Repondre(Clic(DialogResult.Cancel))
                  F.EnregistrerToolStripMenuItem1.PerformClick()
              End Sub)
        Assert.Empty(Dialogues)
        ' Assert.Contains matches whole lines, so 31 must be stored alone on its own line of the
        ' file.
        Assert.Contains("31", File.ReadAllLines(Fichier))
    End Sub

    <Fact>
    Public Sub NouveauDemandeDEnregistrerNonVideLeProjetAnnulerGardeTout()
        ProjetRempli()
        Dim Messages As List(Of String) = Nothing
        Faire(Sub()
                  Messages = Repondre(Clic(DialogResult.Cancel))
                  F.NouveauToolStripMenuItem1.PerformClick()
              End Sub)
        ' The question names the current file, here the default project name, because the project
        ' was never saved.
        Assert.Equal({"Voulez-vous sauver les changement dans Nouveau Projet.par ?"}, Messages)
        Assert.Equal(3, NbSurface)
        Faire(Sub()
                  Repondre(Clic(DialogResult.No))
                  F.NouveauToolStripMenuItem1.PerformClick()
              End Sub)
        ' Answering No drops the changes: surfaces, list rows, options and caption all go back to
        ' a new project's state.
        Assert.Equal(0, NbSurface)
        Assert.Equal(0, Lire(Function() F.ListView1.Items.Count))
        ' 45.4053 is the latitude a new project shows in the options dialog, so the reset covers
        ' the options as well as the surfaces.
        Assert.Equal(45.4053, Latitude)
        Assert.Equal("HouseSim | Simulateur de maison éco-énergétique | Nouveau Projet.par", Lire(Function() F.Text))
    End Sub

    <Fact>
    Public Sub OuvrirRemetToutCeQuiAEteEnregistre()
        ProjetRempli()
        Dim Fichier = Temporaire(".par")
        Faire(Sub()
                  ' With HouseNameFile already set, the save writes straight to that path without
                  ' a dialog. InitialiseProjet then clears everything, so the open alone must
                  ' restore it.
                  HouseNameFile = Fichier
                  F.EnregistrerToolStripMenuItem1.PerformClick()
                  F.InitialiseProjet()
                  ' The answers are used in order: No to the question about saving the cleared
                  ' project, then the path for the open dialog.
                  Repondre(Clic(DialogResult.No), Chemin(Fichier))
                  F.OuvrirToolStripMenuItem1.PerformClick()
              End Sub)
        Assert.Equal({48.8566, 2.3522, 12.5, 0.85, 0.11, 0.13, 350, 4.5, 30}, {Latitude, Longitude, ChauffageMaxPower, ChauffageEfficacite, ChauffageCout, ClimCout, VolumeInterieur, VolumeBeton, FuitesDebit})
        Faire(Sub()
                  Assert.Equal(New DateTime(2026, 7, 1, 13, 30, 0), F.dtHF_Moment.Value)
                  Assert.Equal({27D, -20D, -8D}, {F.numHF_TempExt.Value, F.numJ_TempExtMin.Value, F.numJ_TempExtMax.Value})
                  ' Both sunshine track bars must show the loaded 75, though only the first one
                  ' was set before saving.
                  Assert.Equal({75, 75}, {F.tbSimSoleilEnsoleillement.Value, F.tbSimSoleilEnsoleillementB.Value})
                  Assert.Equal(New DateTime(2026, 1, 15), F.dtJ_Date.Value)
                  Assert.Equal("/tmp/meteo.wy2", F.txtA_DonneesMeteo.Text)
                  Assert.Equal({New DateTime(2026, 2, 1), New DateTime(2026, 3, 1)}, {F.dtA_DateDebut.Value, F.dtA_DateFin.Value})
                  ' The rows are ordered by Tag, the surface index, so the check does not depend
                  ' on how the list happens to be sorted. The third surface keeps its custom name.
                  Assert.Equal({"Surface0", "Surface1", "Porte avant"}, F.ListView1.Items.Cast(Of ListViewItem).OrderBy(Function(I) I.Tag).Select(Function(I) I.Text))
                  Assert.Equal("HouseSim | Simulateur de maison éco-énergétique | " & Fichier, F.Text)
              End Sub)
        ' The types read back as 0, 2 and 7, the numeric values of Mur_exterieur, Fenetre and
        ' Porte set in ProjetRempli.
        Assert.Equal({0, 2, 7}, Surface.Take(3).Select(Function(S) S.Type))
        Assert.Equal({40.5, 0.45, 180}, {Surface(0).Superficie, Surface(1).Transparence, Surface(1).Orientation})
        ' The options dialog shows what was read.
        Dim Lus As New List(Of String)
        Faire(Sub()
                  Repondre(Sub(D)
                               Lus.AddRange({CType(D, OptionsForm).txtLatitude.Text, CType(D, OptionsForm).numChauffageEfficacite.Value})
                               CType(D, OptionsForm).btnCancel.PerformClick()
                           End Sub)
                  F.OptionsToolStripMenuItem1.PerformClick()
              End Sub)
        ' The efficiency of 0.85 shows as 85, so the dialog presents it as a percentage.
        Assert.Equal({CStr(48.8566), "85"}, Lus)
    End Sub

    <Fact>
    Public Sub OuvrirUnFichierQuiNEstPasUnProjetDonneLeMessageEtLeProgrammeContinue()
        NouveauProjet()
        Dim Fichier = Temporaire(".par")
        File.WriteAllText(Fichier, "Ceci n'est pas" & vbLf & "un projet" & vbLf)
        Dim Messages As List(Of String) = Nothing
        Faire(Sub()
                  ' Three answers in order: No to saving the current project, the path of the bad
                  ' file, then OK on the error box. Messages(2) is therefore the third dialog's
                  ' text.
                  Messages = Repondre(Clic(DialogResult.No), Chemin(Fichier), Clic(DialogResult.OK))
                  F.OuvrirToolStripMenuItem1.PerformClick()
              End Sub)
        Assert.StartsWith("Erreur lors de l'ouverture du fichier", Messages(2))
        ' Adding a surface after the failed open shows that the form still responds and the
        ' project still counts its surfaces from zero.
        Faire(Sub() F.btnAdd.PerformClick())
        Assert.Equal(1, NbSurface)
    End Sub

    <Fact>
    Public Sub QuitterOuFermerDemandeOuiEnregistreNonQuitteAnnulerReste()
        NouveauProjet()
        Dim Fichier = Temporaire(".par")
        Dim Annule As New List(Of Boolean)
        ' Runs after the program's own handler: notes its answer and keeps the window for the next case.
        Dim Garde As FormClosingEventHandler = Sub(s, e)
                                                   ' At this point e.Cancel holds what the program's
                                                   ' handler decided: False when it lets the window
                                                   ' close, True when the answer keeps it open.
                                                   Annule.Add(e.Cancel)
                                                   e.Cancel = True
                                               End Sub
        Faire(Sub()
                  HouseNameFile = Fichier
                  AddHandler F.FormClosing, Garde
                  ' Yes saves to HouseNameFile without a dialog and then lets the window close. No
                  ' closes without saving. Cancel, reached here through Close, keeps the window.
                  Repondre(Clic(DialogResult.Yes))
                  F.QuitterToolStripMenuItem1.PerformClick()
                  Repondre(Clic(DialogResult.No))
                  F.QuitterToolStripMenuItem1.PerformClick()
                  Repondre(Clic(DialogResult.Cancel))
                  F.Close()
                  RemoveHandler F.FormClosing, Garde
              End Sub)
        ' The recorded answers follow the order Yes, No, Cancel; only Cancel set e.Cancel itself.
        Assert.Equal({False, False, True}, Annule)
        ' Only the Yes answer writes, so the file's existence shows that the save ran before the
        ' close.
        Assert.True(File.Exists(Fichier))
        Assert.True(Lire(Function() F.Visible))
    End Sub

    <Fact>
    Public Sub UnFichierPlusAncienSansFuitesNiCoutsSeLitAvecVirguleOuPoint()
        ProjetRempli()
        Dim Fichier = Temporaire(".par")
        HouseNameFile = Fichier
        ' SauveParametres is called directly with HouseNameFile set, so it writes a full
        ' current-format file to edit below.
        SauveParametres()
        ' An older file: no Fuites, no cost blocks, and a decimal comma.
        Dim Lignes = File.ReadAllLines(Fichier).ToList()
        For Each Titre In {"Fuites :", "Chauffage Coût kWh :", "Clim Coût kWh :"}
            ' Each title line is followed by one value line, so removing two lines from the title
            ' drops the whole block. If a title were missing, IndexOf would return -1 and
            ' RemoveRange would throw.
            Lignes.RemoveRange(Lignes.IndexOf(Titre), 2)
        Next
        ' The value sits on the line after its title. A comma is written here to check that a
        ' separator other than the point is still read.
        Lignes(Lignes.IndexOf("VolumeBeton :") + 1) = "4,5"
        File.WriteAllLines(Fichier, Lignes)
        ' The fields get marked values first. The three missing blocks must leave 7, 0.2 and 0.3
        ' untouched, while the fields still in the file overwrite their zeros.
        FuitesDebit = 7 : ChauffageCout = 0.2 : ClimCout = 0.3 : VolumeBeton = 0 : TempSol = 0 : ClimSetPoint = 0 : Longitude = 0
        OuvreParametres()
        Assert.Equal({7, 0.2, 0.3, 4.5, 8, 21, 2.3522}, {FuitesDebit, ChauffageCout, ClimCout, VolumeBeton, TempSol, ClimSetPoint, Longitude})
        Assert.Equal("Porte avant", Surface(2).Nom)
        ' MonCDbl accepts either separator: "1,5" and "1.5" both give 1.5.
        Assert.Equal(1.5, MonCDbl("1,5", "."c))
        Assert.Equal(1.5, MonCDbl("1.5", "."c))
    End Sub
End Class
