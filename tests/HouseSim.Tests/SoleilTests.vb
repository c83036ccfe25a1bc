''' <summary>The rules the runs rest on: sun position, radiation, solar gain, the day's temperature, the inside's rise.</summary>
Public Class SoleilTests

    <Fact>
    Public Sub LeSoleilEstHautAMidiEnEteBasEnHiverEtALEstLeMatin()
        Dim Azimut, Altitude As Double
        CalculPositionSoleil(New DateTime(2026, 6, 21, 12, 0, 0), 45.4053, -71.9387, Azimut, Altitude)
        ' At the summer solstice noon: 90 - latitude + 23.44 degrees, due south.
        Assert.Equal(68.0, Altitude, 0)
        Assert.InRange(Azimut, 178, 182)
        CalculPositionSoleil(New DateTime(2026, 12, 21, 12, 0, 0), 45.4053, -71.9387, Azimut, Altitude)
        Assert.Equal(21.2, Altitude, 0)
        CalculPositionSoleil(New DateTime(2026, 6, 21, 6, 0, 0), 45.4053, -71.9387, Azimut, Altitude)
        Assert.InRange(Azimut, 45, 135)
        CalculPositionSoleil(New DateTime(2026, 6, 21, 0, 0, 0), 45.4053, -71.9387, Azimut, Altitude)
        Assert.True(Altitude < 0)
    End Sub

    <Fact>
    Public Sub LeRayonnementParCielClairEtParFichierMeteo()
        Assert.Equal(477, CalculEnsoleillementAuSol(30), 0)
        Assert.True(CalculEnsoleillementAuSol(60) > CalculEnsoleillementAuSol(30))
        Assert.Equal(0.0, CalculEnsoleillementAuSol(-5))
        ' A quarter of the diffuse part over sin(altitude) is added above 5 degrees only.
        Assert.Equal(300 + 100 / 0.5 * 0.25, CalculEnsoleillementAuSolMeteo(30, 300, 100), 6)
        Assert.Equal(300.0, CalculEnsoleillementAuSolMeteo(3, 300, 100))
    End Sub

    <Fact>
    Public Sub LeGainSolaireDUneFenetreAvecEtSansAuvent()
        NbSurface = 1
        ReDim Surface(1)
        Surface(0) = New cSurface With {.Type = cSurface.EnumTypeSurface.Fenetre, .Superficie = 2, .Orientation = 180, .Inclinaison = 90, .Transparence = 0.5, .GrandeurVerticale = 1.5}
        OrientationMaison = 0
        SimSoleilRayonnement = 800 : SimSoleilEnsoleillement = 1
        SimSoleilAltitude = 45 : SimSoleilAzimut = 180
        Dim SansAuvent = 800 * Math.Cos(Math.PI / 4) * 2 * 0.5
        Assert.Equal(SansAuvent, CalculGainSolaire(0), 6)
        ' A 1 m overhang 0.5 m above the window shades a third of its 1.5 m.
        Surface(0).AuventProfondeur = 1 : Surface(0).AuventHauteur = 0.5
        Assert.Equal(SansAuvent * (1 - 0.5 / 1.5), CalculGainSolaire(0), 6)
        Surface(0).AuventProfondeur = 3
        Assert.Equal(0.0, CalculGainSolaire(0), 6)
        ' The sun behind the window gives nothing.
        SimSoleilAzimut = 0
        Assert.Equal(0.0, CalculGainSolaire(0))
    End Sub

    <Fact>
    Public Sub LaTemperatureDuJourVaDuMinimumAMinuitAuMaximumAMidi()
        Assert.Equal(5.0, CalculTempExtModeJour(0, 15, 5), 6)
        Assert.Equal(10.0, CalculTempExtModeJour(0.25, 15, 5), 6)
        Assert.Equal(15.0, CalculTempExtModeJour(0.5, 15, 5), 6)
    End Sub

    <Fact>
    Public Sub UnKWhChauffeLAirLeBetonEtLEauSelonLeurMasse()
        VolumeInterieur = 300 : VolumeBeton = 0 : VolumeEau = 1
        ' 1 kW for an hour is 3.6 MJ; a cubic metre of water is 1000 kg at 4186 J/kg°C.
        Assert.Equal(3600000 / (300 * 1.185 * 710 + 1000 * 4186), CalculHausseTemp(1, 1 / 24), 6)
    End Sub
End Class
