''' <summary>The Surfaces panel and its details, through Form1's own controls and handlers.</summary>
Public Class SurfacesTests

    ''' <summary>A new project with three surfaces added with the Add button.</summary>
    Private Shared Sub TroisSurfaces()
        NouveauProjet()
        Faire(Sub()
                  For i = 1 To 3 : F.btnAdd.PerformClick() : Next
              End Sub)
    End Sub

    ''' <summary>Selects the rows that show these surfaces, as a click in the list does.</summary>
    Private Shared Sub Choisir(ParamArray Numeros() As Integer)
        ' Tag holds the surface index, so rows are matched by surface and not by their display
        ' position, which sorting can change.
        For Each Item As ListViewItem In F.ListView1.Items
            Item.Selected = Numeros.Contains(Item.Tag)
        Next
    End Sub

    Private Shared Sub Saisir(ByVal Zone As TextBox, ByVal Texte As String)
        Zone.Text = Texte
        ' Setting Text alone stores nothing. Raising OnLeave runs the form's handler that writes
        ' the value to the chosen surfaces, as leaving the box would.
        Declencher(Zone, "OnLeave", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub AjouterDonneSurface0A2()
        TroisSurfaces()
        Assert.Equal(3, NbSurface)
        ' Each row becomes "Tag:Text" and the strings are sorted, so the check is the same
        ' whatever order the list shows.
        Assert.Equal({"0:Surface0", "1:Surface1", "2:Surface2"}, Lire(Function() F.ListView1.Items.Cast(Of ListViewItem).Select(Function(I) I.Tag & ":" & I.Text).OrderBy(Function(T) T).ToArray()))
    End Sub

    <Fact>
    Public Sub UneFenetreMontreSesValeursParDefautEtGardeCeQuOnSaisit()
        TroisSurfaces()
        Dim Champs As New List(Of Object)
        Faire(Sub()
                  Choisir(1)
                  Champs.Add(F.gbSurfaceDetails.Visible)
                  ' SelectedIndex is given the enum value directly, which relies on the combo's
                  ' items being in the same order as the enum.
                  F.cbType.SelectedIndex = cSurface.EnumTypeSurface.Fenetre
                  ' These are read right after the type change and before any typing, so they are
                  ' the defaults the form fills in for a window.
                  Champs.AddRange({F.gbFenetre.Visible, F.txtRSI.Text, F.numInclinaison.Value, F.numDifTempInt.Value, F.tbTransparence.Value, F.tbEmissivite.Value})
                  Saisir(F.txtSuperficie, "2")
                  Saisir(F.txtRSI, "3")
                  F.numOrientation.Value = 180 : Declencher(F.numOrientation, "OnLeave", EventArgs.Empty)
                  F.numInclinaison.Value = 80 : Declencher(F.numInclinaison, "OnLeave", EventArgs.Empty)
                  F.numDifTempInt.Value = -3 : Declencher(F.numDifTempInt, "OnLeave", EventArgs.Empty)
                  Saisir(F.txtGrandeurVertical, "1.5")
                  Saisir(F.txtAuventHauteur, "0.5")
                  Saisir(F.txtAuventProfondeur, "1")
                  F.tbTransparence.Value = 40 : Declencher(F.tbTransparence, "OnLeave", EventArgs.Empty)
                  F.tbEmissivite.Value = 15 : Declencher(F.tbEmissivite, "OnLeave", EventArgs.Empty)
                  ' Another row, made a wall, then back to the window.
                  Choisir(2)
                  F.cbType.SelectedIndex = cSurface.EnumTypeSurface.Mur_exterieur
                  Champs.AddRange({F.gbFenetre.Visible, F.txtRSI.Text})
                  Choisir(1)
                  Champs.AddRange({F.txtSuperficie.Text, F.txtRSI.Text, F.numOrientation.Value, F.numInclinaison.Value, F.tbTransparence.Value, F.gbFenetre.Visible})
              End Sub)
        Assert.Equal(New Object() {True, True, CStr(1.82), 90D, -5D, 100, 100, False, CStr(0.2839), "2", "3", 180D, 80D, 40, True}, Champs)
        With Surface(1)
            ' The track bars set to 40 and 15 are stored as 0.4 and 0.15, so the form divides
            ' their value by 100.
            Assert.Equal({2, 3, 180, 80, -3, 1.5, 0.5, 1, 0.4, 0.15}, {.Superficie, .RSI, .Orientation, .Inclinaison, .DiffTempInt, .GrandeurVerticale, .AuventHauteur, .AuventProfondeur, .Transparence, .Emissivite})
        End With
        Assert.Equal(cSurface.EnumTypeSurface.Mur_exterieur, CType(Surface(2).Type, cSurface.EnumTypeSurface))
        ' Changing a surface to a wall also gives it the wall's default inclination, not just the
        ' new type.
        Assert.Equal(MUR_EXT_INCL_DFLT, Surface(2).Inclinaison)
    End Sub

    <Fact>
    Public Sub UneValeurSaisieVaAToutesLesSurfacesChoisiesEtLeTypeAussi()
        TroisSurfaces()
        Faire(Sub()
                  ' Two rows are chosen, so the entry and the type go to surfaces 0 and 2, while
                  ' surface 1 keeps its 0 area and -1 type.
                  Choisir(0, 2)
                  Saisir(F.txtSuperficie, "12")
                  F.cbType.SelectedIndex = cSurface.EnumTypeSurface.Porte
                  ' Leaving a field the user did not change writes nothing.
                  Surface(2).Orientation = 90
                  Declencher(F.numOrientation, "OnLeave", EventArgs.Empty)
              End Sub)
        Assert.Equal({12.0, 0, 12}, Surface.Take(3).Select(Function(S) S.Superficie))
        Assert.Equal({7, -1, 7}, Surface.Take(3).Select(Function(S) S.Type))
        ' Choosing Porte also gives both surfaces the door's default RSI.
        Assert.Equal({PORTE_RSI_DFLT, 0, PORTE_RSI_DFLT}, Surface.Take(3).Select(Function(S) S.RSI))
        Assert.Equal(90.0, Surface(2).Orientation)
        ' The row icon follows the type: 7 for the doors and -1 for the untouched surface.
        Assert.Equal({7, -1, 7}, Lire(Function() F.ListView1.Items.Cast(Of ListViewItem).OrderBy(Function(I) I.Tag).Select(Function(I) I.ImageIndex).ToArray()))
    End Sub

    <Fact>
    Public Sub RenommerUneLigneRenommeLaSurface()
        TroisSurfaces()
        ' The row index is looked up through Tag, because a row's position need not match its
        ' surface index.
        Dim Ligne = Lire(Function() F.ListView1.Items.Cast(Of ListViewItem).First(Function(I) I.Tag = 1).Index)
        Faire(Sub() Declencher(F.ListView1, "OnAfterLabelEdit", New LabelEditEventArgs(Ligne, "Salon sud")))
        Assert.Equal("Salon sud", Surface(1).Nom)
        ' A cancelled edit leaves the name.
        Faire(Sub() Declencher(F.ListView1, "OnAfterLabelEdit", New LabelEditEventArgs(Ligne, Nothing)))
        Assert.Equal("Salon sud", Surface(1).Nom)
    End Sub

    <Fact>
    Public Sub UnClicSurUneColonneTrieDansUnSensPuisDansLAutre()
        TroisSurfaces()
        Dim Ordres As New List(Of String)
        Faire(Sub()
                  Dim Noms = {"b", "c", "a"}
                  For i = 0 To 2 : Surface(i).Nom = Noms(i) : Next
                  F.MiseAJourChampsSurface()
                  For Fois = 1 To 2
                      ' The same column is clicked twice: the first click sorts ascending and the
                      ' second reverses the order.
                      Declencher(F.ListView1, "OnColumnClick", New ColumnClickEventArgs(0))
                      Ordres.Add(String.Concat(F.ListView1.Items.Cast(Of ListViewItem).Select(Function(I) I.Text)))
                  Next
              End Sub)
        Assert.Equal({"abc", "cba"}, Ordres)
    End Sub

    <Fact>
    Public Sub LeComparateurClasseLesColonnesDeChiffresCommeDesNombres()
        Dim Ligne = Function(Chiffre As String) New ListViewItem({"x", Chiffre})
        ' Column 1 is compared as numbers. As text, " 10" would come before " 9", since "1" sorts
        ' before "9".
        Assert.True(New ListViewItemComparer(1, SortOrder.Ascending).Compare(Ligne(" 9"), Ligne(" 10")) < 0)
        Assert.True(New ListViewItemComparer(1, SortOrder.Descending).Compare(Ligne(" 9"), Ligne(" 10")) > 0)
        ' An empty cell counts as 0, and far apart numbers keep their order.
        Assert.True(New ListViewItemComparer(1).Compare(Ligne(""), Ligne(" 10")) < 0)
        Assert.True(New ListViewItemComparer(1).Compare(Ligne("-5"), Ligne("")) < 0)
        ' The two values are four billion apart, which does not fit in an Integer difference, yet
        ' the positive one still sorts after.
        Assert.True(New ListViewItemComparer(1).Compare(Ligne(" 2000000000"), Ligne("-2000000000")) > 0)
        ' Column 0 is compared as text where case does not decide: "abc" comes before "ABD"
        ' because c comes before d. By raw character codes, "a" would sort after "A".
        Assert.True(New ListViewItemComparer(0).Compare(New ListViewItem("abc"), New ListViewItem("ABD")) < 0)
    End Sub

    <Fact>
    Public Sub UneSuperficieInvalideDonneLeMessageEtEstEffacee()
        TroisSurfaces()
        Dim Messages As List(Of String) = Nothing
        Faire(Sub()
                  Choisir(0)
                  Saisir(F.txtSuperficie, "4")
                  ' The answer is registered after the valid entry, so only the dialog raised by
                  ' "1-2" is collected.
                  Messages = Repondre(Clic(DialogResult.OK))
                  Saisir(F.txtSuperficie, "1-2")
              End Sub)
        Assert.Equal({"La valeur n'est pas valide "}, Messages)
        Assert.Equal("", Lire(Function() F.txtSuperficie.Text))
        ' The bad entry clears the box and writes nothing, so the surface keeps the 4 entered
        ' before it.
        Assert.Equal(4.0, Surface(0).Superficie)
    End Sub

    <Fact>
    Public Sub LesZonesDeChiffresNeGardentQueLesChiffres()
        Dim Gardes As New List(Of Char)
        Faire(Sub()
                  For Each Touche In "7a-.,"
                      Dim Args As New KeyPressEventArgs(Touche)
                      Declencher(F.txtSuperficie, "OnKeyPress", Args)
                      Gardes.Add(Args.KeyChar)
                  Next
              End Sub)
        ' Each key passes through the box's handler: the digit and the minus are kept, the letter
        ' becomes the null character, and both point and comma are turned into DecimalSeparator.
        Assert.Equal({"7"c, ControlChars.NullChar, "-"c, DecimalSeparator, DecimalSeparator}, Gardes)
    End Sub

    <Fact>
    Public Sub SupprimerEnleveLaLigneEtSaSurfaceEtGardeLesAutres()
        TroisSurfaces()
        Faire(Sub()
                  ' Distinct areas of 10, 11 and 12 show which surfaces survive the deletion and
                  ' that each keeps its own data after the shift.
                  For i = 0 To 2 : Surface(i).Superficie = 10 + i : Next
                  Choisir(1)
                  F.btnDelete.PerformClick()
              End Sub)
        Assert.Equal(2, NbSurface)
        ' Select runs over the whole array, so exactly two names means the array shrank to two,
        ' with Surface2 moved down to index 1.
        Assert.Equal({"Surface0", "Surface2"}, Surface.Select(Function(S) S.Nom))
        Assert.Equal({10.0, 12.0}, Surface.Select(Function(S) S.Superficie))
        ' Each row still shows its own surface, and a new one takes the next index.
        Faire(Sub() F.btnAdd.PerformClick())
        ' The moved surface now has Tag 1, and the new one takes index 2. Its name comes from that
        ' index, so two rows read Surface2.
        Assert.Equal({"0:Surface0", "1:Surface2", "2:Surface2"}, Lire(Function() F.ListView1.Items.Cast(Of ListViewItem).Select(Function(I) I.Tag & ":" & I.Text).OrderBy(Function(T) T).ToArray()))
    End Sub
End Class
