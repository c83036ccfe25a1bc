''' <summary>
''' Holds the globals and the physics of a house heat-balance simulation: constants, default surface
''' values, the house description (Surface() and its scalars) and the running Sim* values, all
''' public and shared by the functions here. CalculPositionSoleil gives sun altitude and azimuth,
''' and the ensoleillement functions turn altitude into ground power. CalculGainSolaire and the loss
''' functions give watts per surface, which CalculEnergieSurfaces sums into kW totals and
''' per-surface Wh. CalculHausseTemp turns net power over an interval into a temperature change.
''' SauveParametres and OuvreParametres store the house as label/value line pairs, and
''' LitDonneeMeteo loads hourly weather rows into TableauMeteo.
''' </summary>
Public Module Formules_variables
    ''' <summary>
    ''' Character that MonCDbl substitutes for both '.' and ','. It must equal the current culture's
    ''' decimal separator before any MonCDbl call, since CDbl parses with that culture.
    ''' </summary>
    Public DecimalSeparator As Char
    'Constantes
    Public Const MASSE_VOLUMIQUE_AIR As Double = 1.185          'kg/m3
    ''' <summary>
    ''' Each MASSE_VOLUMIQUE × CAPACITE_MASSIQUE pair gives J per m³ per °C, which CalculHausseTemp
    ''' multiplies by the matching volume; for air, 1.185 × 710 = 841.35 J/m³°C.
    ''' </summary>
    Public Const CAPACITE_MASSIQUE_AIR As Double = 710      'J/KgC
    Public Const MASSE_VOLUMIQUE_BETON As Double = 2400        'kg/m3
    Public Const CAPACITE_MASSIQUE_BETON As Double = 880    'J/KgC
    Public Const MASSE_VOLUMIQUE_EAU As Double = 1000       'kg/m3
    Public Const CAPACITE_MASSIQUE_EAU As Double = 4186     'J/KgC
    Public Const CONST_STEPHAN_BOLTZMANN As Double = 0.0000000567    'W/m2K4
    Public Const CONST_DEGRE_KELVIN As Double = 273.15     'degré Kelvin
    ''' <summary>
    ''' Fraction of PUISSANCE_SOLAIR_HORS_ATMOS left after one air mass; CalculEnsoleillementAuSol
    ''' raises it to the power of the air mass.
    ''' </summary>
    Public Const CONST_ATTENUATION_ATMOS As Double = 0.59       'pourcentage
    Public Const PUISSANCE_SOLAIR_HORS_ATMOS As Double = 1367
    Public Const HOUSE_FILE_DEFAULT_NAME As String = "Nouveau Projet.par"
    Public Const LONGITUDE_DEFAULT As Double = -71.9387     'deg
    Public Const LATITUDE_DEFAULT As Double = 45.4053   'deg
    Public Const ENSOLEILLEMENT_DEFAULT As Double = 0.48
    Public Const EFFICACITE_CHAUFFAGE As Integer = 1
    Public Const EFFICACITE_CLIM As Integer = 2
    ''' <summary>
    ''' Blocks the calling thread for the given number of milliseconds.
    ''' </summary>
    Public Sub Sleep(ByVal Millisecondes As Integer)
        Threading.Thread.Sleep(Millisecondes)
    End Sub
    Public COUT_KWH As Double = 0.08

    'Variables
    Public HouseNameFile As String
    Public DateAnnuelleChangee As Boolean
    Public Graph1 As CynoLiaGraph
    Public MOYENNE_SPAN As Integer = 1440 ' Minutes a une journéé ==> Moyenne sur une journée de temp ext et int
    Public Const TABLEAU_SIZE As Integer = 1500
    Public PointeurOut As Integer
    Public PointeurIn As Integer

    Public SimSoleilAzimut As Double
    Public SimSoleilAltitude As Double
    Public SimSoleilRayonnement As Double
    Public SimSoleilEnsoleillement As Double
    Public SimMomentSimule As DateTime
    Public SimDuree As Double
    Public SimDureeTotal As Double
    ''' <summary>
    ''' Step length in days, the unit CalculEnergieSurfaces and CalculHausseTemp take; one minute is
    ''' 1/1440.
    ''' </summary>
    Public SimInterval As Double          'Jour
    Public SimTempExt As Double
    Public SimTempInt As Double
    Public SimTempExtMoyenne As Double
    Public SimTempIntMoyenne As Double
    Public SimEnergieConductionTotal As Double
    Public SimEnergieRadiativeTotal As Double
    Public SimEnergieSolaireTotal As Double
    Public SimEnergieEchangeAir As Double
    Public SimPuissanceConductionTotal As Double
    Public SimPuissanceRadiativeTotal As Double
    Public SimPuissanceSolaireTotal As Double
    Public SimPuissanceEchangeAir As Double
    Public SimPuissanceConductionMoyenne As Double
    Public SimPuissanceRadiativeMoyenne As Double
    Public SimPuissanceSolaireMoyenne As Double
    Public SimEnergieChauffage As Double
    Public SimEnergieClim As Double
    Public SimPuissanceChauffage As Double
    Public SimPuissanceClim As Double
    Public SimPuissanceChauffageMoyenne As Double
    Public SimPuissanceClimMoyenne As Double
    Public SimVitesse As Integer
    Public SimEnPause As Boolean

    Public HouseName As String
    Public VolumeInterieur As Double    'm3
    Public VolumeBeton As Double        'm3
    Public VolumeEau As Double        'm3
    Public EchangeurDebit As Double
    Public EchangeurEfficacite As Double
    Public FuitesDebit As Double
    Public TempSol As Integer
    Public ChauffageSetPoint As Integer
    Public ChauffageMaxPower As Double
    Public ChauffageEfficacite As Double
    Public ChauffageNbPersonne As Integer
    Public ChauffageCout As Double
    Public ClimSetPoint As Integer
    Public ClimMaxPower As Double
    Public ClimEfficacite As Double
    Public ClimCout As Double
    Public Longitude As Double
    Public Latitude As Double
    Public OrientationMaison As Integer
    Public SimFixeDateHeure As DateTime
    Public SimFixeTempExt As Integer
    Public SimJourDate As DateTime
    Public SimJourTempExtMin As Integer
    Public SimJourTempExtMax As Integer
    Public SimAnnuelleDonneesMeteo As String
    Public SimAnnuelleDateDepart As DateTime
    Public SimAnnuelleDateFin As DateTime
    Public NbSurface As Integer
    ''' <summary>
    ''' Filled by OuvreParametres with upper bound NbSurface. Only indices 0 to NbSurface - 1 hold
    ''' surfaces, and every loop here stops at NbSurface - 1.
    ''' </summary>
    Public Surface() As cSurface
    'Valeurs par défaut des champs
    Public MUR_EXT_INCL_DFLT As Integer = 90
    Public MUR_EXT_RSI_DFLT As Double = 0.2839
    Public MUR_EXT_DIF_TEMP_INT_DFLT As Integer = 0
    Public MUR_SS_INCL_DFLT As Integer = 90
    Public MUR_SS_RSI_DFLT As Double = 0.2839
    Public MUR_SS_DIF_TEMP_INT_DFLT As Integer = 0
    Public FEN_INCL_DFLT As Integer = 90
    Public FEN_RSI_DFLT As Double = 1.82
    Public FEN_TRANS_DFLT As Integer = 1
    Public FEN_EMISS_DFLT As Integer = 1
    Public FEN_DIF_TEMP_INT_DFLT As Integer = -5
    Public PUIT_INCL_DFLT As Integer = 45
    Public PUIT_RSI_DFLT As Double = 1.82
    Public PUIT_TRANS_DFLT As Integer = 1
    Public PUIT_EMISS_DFLT As Integer = 1
    Public PUIT_DIF_TEMP_INT_DFLT As Integer = 0
    Public PD_INCL_DFLT As Integer = 0
    Public PD_RSI_DFLT As Double = 0.1893
    Public PD_DIF_TEMP_INT_DFLT As Integer = 2
    Public PL_VS_INCL_DFLT As Integer = 0
    Public PL_VS_RSI_DFLT As Double = 0.2839
    Public PL_VS_DIF_TEMP_INT_DFLT As Integer = -2
    Public PL_SS_INCL_DFLT As Integer = 0
    Public PL_SS_RSI_DFLT As Double = 0.5678
    Public PL_SS_DIF_TEMP_INT_DFLT As Integer = -2
    Public PORTE_INCL_DFLT As Integer = 90
    Public PORTE_RSI_DFLT As Double = 0.5678
    Public PORTE_DIF_TEMP_INT_DFLT As Integer = -4
    ''' <summary>
    ''' Hour count of the requested weather span, set by LitDonneeMeteo. The initial 0 only sizes
    ''' the declaration below.
    ''' </summary>
    Public NbDonneeMeteo As Integer = 0
    ''' <summary>
    ''' This starting shape is replaced by the ReDim in LitDonneeMeteo, which puts the row (hour)
    ''' index first and the 11 columns second.
    ''' </summary>
    Public TableauMeteo(10, NbDonneeMeteo) As Integer
    Public NbTrace As Integer = 7
    Public CouleurTrace(NbTrace) As Color
    ''' <summary>
    ''' Bounds NbTrace and TABLEAU_SIZE give 8 rows of 1501 samples, one row per colour in
    ''' CouleurTrace.
    ''' </summary>
    Public TableauValeur(NbTrace, TABLEAU_SIZE) As Integer

    ''' <summary>
    ''' Clear-sky ground power in W/m² from sun altitude in degrees. An air-mass factor AM grows as
    ''' the sun lowers, and the power outside the atmosphere is multiplied by
    ''' CONST_ATTENUATION_ATMOS^AM. Altitudes at or below 0 and at or above 90 return 0.
    ''' </summary>
    Public Function CalculEnsoleillementAuSol(ByVal Altitude As Double) As Double
        ' Cette fonction ne sert que si aucun fichier météo n'est utilisé
        'Source : Algorithmes numériques
        Dim Distance, AM, DegToRad, Temp As Double
        ' Calcule la longueur effective m du chemin optique : Distance Terre - Soleil
        DegToRad = (4 * Math.Atan(1)) / 180   ' 0.0174533
        If Altitude > 0 And Altitude < 90 Then
            Distance = 90 - Altitude
            ' AM is 1 over cos(zenith) plus a correction that keeps it finite near the horizon.
            ' Example: altitude 30 gives zenith 60, cos 0.5 and a correction of about 0.00143, so
            ' AM ≈ 1.994.
            AM = 1 / (Math.Cos(Distance * DegToRad) + 0.50572 * ((96.07995 - Distance) ^ -1.6364))
            ' Exp(AM·ln 0.59) equals 0.59^AM; for AM 1.994 this is about 0.349, so the result is
            ' 1367 × 0.349 ≈ 477 W/m².
            Temp = AM * Math.Log(CONST_ATTENUATION_ATMOS)
            Return (PUISSANCE_SOLAIR_HORS_ATMOS * Math.Exp(Temp))
        Else
            Return (0)
        End If
    End Function
    ''' <summary>
    ''' Direct power is returned as is. A quarter of the diffuse power divided by sin(altitude) is
    ''' added only above 5 degrees, which keeps the divisor away from zero at low sun. Example:
    ''' altitude 30, direct 400 and diffuse 100 give 400 + 100 / 0.5 × 0.25 = 450.
    ''' </summary>
    Public Function CalculEnsoleillementAuSolMeteo(ByVal Altitude As Double, ByVal PuissanceDirect As Double, ByVal PuissanceDiffuse As Double) As Double
        Dim dRadian, Puissance As Double
        dRadian = (4 * Math.Atan(1)) / 180   ' 0.0174533
        Puissance = PuissanceDirect
        If Altitude > 5 Then
            Puissance += (PuissanceDiffuse / (Math.Sin(Altitude * dRadian))) * 0.25
        End If
        Return (Puissance)
    End Function
    ''' <summary>
    ''' Temperature change in °C from a power in kW applied over a time in days, spread over the
    ''' combined heat capacity of inside air, concrete and water. It returns 0 when all three
    ''' volumes are zero or below. Example: 1 kW for 1/1440 day (60 s) into 300 m³ of air alone
    ''' gives 60000 J / 252405 J/°C ≈ 0.24 °C.
    ''' </summary>
    Public Function CalculHausseTemp(ByVal Puissance As Double, ByVal Temps As Double) As Double
        Dim MasseAir, MasseBeton, MasseEau As Double
        'Puissance en kW et temps en jour
        If VolumeInterieur > 0 Or VolumeBeton > 0 Or VolumeEau > 0 Then
            ' Each Masse* value is a heat capacity in J/°C: volume × density × specific heat.
            MasseAir = VolumeInterieur * MASSE_VOLUMIQUE_AIR * CAPACITE_MASSIQUE_AIR
            MasseBeton = VolumeBeton * MASSE_VOLUMIQUE_BETON * CAPACITE_MASSIQUE_BETON
            MasseEau = VolumeEau * MASSE_VOLUMIQUE_EAU * CAPACITE_MASSIQUE_EAU
            ' × 1000 turns kW into W and × 86400 turns days into seconds; a negative power gives a
            ' temperature drop.
            Return ((Puissance * 1000) * (Temps * (24 * 60 * 60)) / (MasseAir + MasseBeton + MasseEau))
        Else
            Return (0)
        End If
    End Function
    ''' <summary>
    ''' Net radiative loss in W, σ·ε·A·(Tint⁴ − Text⁴) with both temperatures in kelvin. VB names
    ''' ignore case, so the Surface parameter (an area) hides the module's Surface() array here. A
    ''' net gain, with the outside warmer, is clamped to 0.
    ''' </summary>
    Public Function CalculPerteRadiative(ByVal Surface As Double, ByVal TempExt As Double, ByVal TempInt As Double, ByVal Emissivite As Double) As Double
        ' Retourne le flux aux Watts
        Dim Puissance As Double
        'Convertie en degré Kelvin
        TempExt += CONST_DEGRE_KELVIN
        ' Example: inside 20 °C and outside 0 °C become 293.15 K and 273.15 K. With 2 m² and
        ' emissivity 1 the loss is about 5.67e-8 × (7.385e9 − 5.567e9) × 2 ≈ 206 W.
        TempInt += CONST_DEGRE_KELVIN
        'Ne pas oublier l'emissivité
        Puissance = CONST_STEPHAN_BOLTZMANN * (((TempInt) ^ 4) - ((TempExt) ^ 4)) * Surface * Emissivite
        'Si pertes negatives alors elles sont égales à 0
        If Puissance < 0 Then
            Puissance = 0
        End If
        Return (Puissance)
    End Function
    ''' <summary>
    ''' Loss in W through a heat-recovery exchanger. Debit is in m³ per hour, since dividing by 3600
    ''' turns J per hour into W, and the flow is cut by (1 − Efficacite). Example: 100 m³/h, DeltaT
    ''' 20 and Efficacite 0.8 give 100 × 20 × 841.35 × 0.2 / 3600 ≈ 93.5 W.
    ''' </summary>
    Public Function CalculPerteEchangeAir(ByVal Debit As Double, ByVal DeltaT As Double, ByVal Efficacite As Double) As Double
        'Source : http://www.boostyourheat.org/calculateur-economies.php
        'Double Flux
        Return (Debit * DeltaT * MASSE_VOLUMIQUE_AIR * CAPACITE_MASSIQUE_AIR * (1 - Efficacite) / 3600)
    End Function
    ''' <summary>
    ''' Same air heat flow with no recovery: 100 m³/h over DeltaT 20 gives about 467 W. A negative
    ''' DeltaT yields a negative value.
    ''' </summary>
    Public Function CalculPerteFuites(ByVal Debit As Double, ByVal DeltaT As Double) As Double
        'Source : http://www.boostyourheat.org/calculateur-economies.php
        'Retourne les déperditions en watts.
        Return (Debit * DeltaT * MASSE_VOLUMIQUE_AIR * CAPACITE_MASSIQUE_AIR / 3600)
    End Function
    ''' <summary>
    ''' Outside temperature over a day as a raised cosine of Moment, the fraction of the day. It
    ''' gives TempMin at 0 and 1 and TempMax at 0.5, and it repeats each whole day. Example: min −10
    ''' and max 0 at Moment 0.25 give (0 + 1) × 10 / 2 − 10 = −5.
    ''' </summary>
    Public Function CalculTempExtModeJour(ByVal Moment As Double, ByVal TempMax As Double, ByVal TempMin As Double) As Double
        ' TempMax est a 12h
        Return ((Math.Cos(2 * Math.PI * Moment + Math.PI) + 1) * (TempMax - TempMin) / 2 + TempMin)
    End Function
    ''' <summary>
    ''' Example: 10 m², DeltaT 20 and RSI 0.2839 give 56.78 W. A negative DeltaT gives a negative
    ''' value, which CalculEnergieSurfaces adds as is.
    ''' </summary>
    Public Function CalculPerteConduction(ByVal Surface As Double, ByVal DeltaT As Double, ByVal RSI As Double) As Double
        ' Source : formules similaires à http://www.cigmat.cvt.qc.ca/verepdf/4000.pdf
        ' Retourne le flux en Watts.
        Return (Surface * DeltaT * RSI)
    End Function
    ''' <summary>
    ''' Solar gain in W on surface NumSurface. The cosine between the sun direction and the surface
    ''' normal is multiplied by overhang shading, SimSoleilRayonnement, SimSoleilEnsoleillement,
    ''' area and transparency. The SimSoleil* globals must hold the current step's values before the
    ''' call.
    ''' </summary>
    Public Function CalculGainSolaire(ByVal NumSurface As Integer) As Double
        'Source : Logiciel Rayon
        Dim dRadian, AuventProf As Double
        'Angle de radian
        dRadian = (4 * System.Math.Atan(1)) / 180   ' 0.0174533
        'Position Soleil (Vecteur Soleil)
        Dim P_Soleil(3) As Double
        ' Unit vector toward the sun from altitude and azimuth in degrees. The arrays have bound
        ' 3, but only indices 0 to 2 are used.
        P_Soleil(0) = System.Math.Cos(SimSoleilAltitude * (dRadian)) * System.Math.Cos(SimSoleilAzimut * (dRadian))
        P_Soleil(1) = System.Math.Cos(SimSoleilAltitude * (dRadian)) * System.Math.Sin(SimSoleilAzimut * (dRadian))
        P_Soleil(2) = System.Math.Sin(SimSoleilAltitude * (dRadian))
        'Position Surface (Vecteur Surface)
        Dim P_Surface(3) As Double
        ' The normal's elevation is 90 − Inclinaison, so a surface at 90 has a horizontal normal
        ' and one at 0 points straight up. Its azimuth is the surface Orientation plus
        ' OrientationMaison.
        P_Surface(0) = System.Math.Cos((90 - Surface(NumSurface).Inclinaison) * (dRadian)) * System.Math.Cos((Surface(NumSurface).Orientation + OrientationMaison) * (dRadian))
        P_Surface(1) = System.Math.Cos((90 - Surface(NumSurface).Inclinaison) * (dRadian)) * System.Math.Sin((Surface(NumSurface).Orientation + OrientationMaison) * (dRadian))
        P_Surface(2) = System.Math.Sin((90 - Surface(NumSurface).Inclinaison) * (dRadian))
        'Produit scalaire de deux vecteurs des positions solaire et des surfaces
        Dim PS_Surface_Soleil As Double
        PS_Surface_Soleil = 0
        ' Dot product of two unit vectors, i.e. the cosine of the incidence angle. At 0 or below
        ' the sun is behind or grazing the surface, and the gain is 0.
        For k As Integer = 0 To 2
            PS_Surface_Soleil += P_Soleil(k) * P_Surface(k)
        Next
        'Vecteurs
        If PS_Surface_Soleil > 0 Then
            ' Auvent
            Dim CalculAuvent As Double
            ' Vertical drop of the overhang's shadow edge, tan(altitude) × depth. Compared with
            ' AuventHauteur and with AuventHauteur + GrandeurVerticale, it gives no shade (1),
            ' full shade (0) or a linear share in between.
            AuventProf = System.Math.Tan(SimSoleilAltitude * (dRadian)) * Surface(NumSurface).AuventProfondeur
            If AuventProf <= Surface(NumSurface).AuventHauteur Then
                CalculAuvent = 1
            ElseIf AuventProf >= (Surface(NumSurface).AuventHauteur + Surface(NumSurface).GrandeurVerticale) Then
                CalculAuvent = 0
            Else
                ' Shaded height below the gap, reduced by what the overhang lets through. Example:
                ' depth 1 at altitude 45 gives a drop of 1; with AuventHauteur 0.5,
                ' GrandeurVerticale 1.5 and transparency 0, the factor is 1 − 0.5 / 1.5 ≈ 0.67.
                ' With GrandeurVerticale 0 the two tests above catch every value, so this division
                ' never runs on zero.
                CalculAuvent = AuventProf - Surface(NumSurface).AuventHauteur
                CalculAuvent = CalculAuvent * (1 - Surface(NumSurface).AuventTransparence)
                CalculAuvent = 1 - (CalculAuvent / Surface(NumSurface).GrandeurVerticale)
            End If
            Return (SimSoleilRayonnement * PS_Surface_Soleil * CalculAuvent * SimSoleilEnsoleillement * Surface(NumSurface).Superficie * Surface(NumSurface).Transparence)
        Else 'Pas d'ensoleillement
            Return (0)
        End If
    End Function
    ''' <summary>
    ''' Days since Julian day 2451545.0, counting hours, minutes and seconds as a day fraction. No
    ''' return type is declared, so the value comes back as an Object holding a Double.
    ''' </summary>
    Public Function calcul_jour_julien(ByVal dDate As DateTime)
        Dim annee, mois, jour, A, b, jj As Double
        ' Calcule le jour julien à la date spécifiée.
        jour = dDate.Day + dDate.Hour / 24 + dDate.Minute / 1440 + dDate.Second / 86400
        annee = dDate.Year
        mois = dDate.Month
        ' January and February count as months 13 and 14 of the previous year, so the leap day
        ' falls at the end of the counted year.
        If (mois = 1 Or mois = 2) Then
            annee -= 1
            mois += 12
        End If
        ' A and b form the Gregorian correction: b = 2 − centuries + centuries / 4.
        A = Fix(annee / 100)
        b = 2 - (A) + Fix(A / 4)
        ' Example: 1 Jan 2000 12:00 gives jour 1.5, annee 1999, mois 13, A 19 and b −13, so jj =
        ' 2452653 + 428 + 1.5 − 13 − 1524.5 = 2451545, and the function returns 0.
        jj = Fix((365.25 * (annee + 4716))) + Fix(30.6001 * (mois + 1)) + jour + b - 1524.5
        ' Décalage calculé
        Return (jj - 2451545)
    End Function

    ''' <summary>
    ''' Writes sun altitude and azimuth in degrees back through the ByRef arguments. VB names ignore
    ''' case, so latitude and longitude here are the parameters, not the module fields. Series in
    ''' days since J2000 give the sun's ecliptic longitude, declination and right ascension.
    ''' Greenwich sidereal time and the clock time then give the local angle XSoleil used for
    ''' altitude and azimuth.
    ''' </summary>
    Public Sub CalculPositionSoleil(ByVal DateDeTest As DateTime, ByVal latitude As Double, ByVal longitude As Double, ByRef azimut As Double, ByRef altitude As Double)
        '    Soleil considéré tombant vers le sud = 180 deg
        '    L'ouest 270 deg
        '    Le nord 0 deg
        '    L'est 90 deg
        'http://www.esa.int/SPECIALS/Operations/SSEM4VIX75F_0.html
        Dim jourjulien As Double
        ' terme pour le soleil
        Dim ls, XSoleil, YSoleil, Oblec, lambdaSoleil, betaSoleil, MS_Soleil As Double
        Dim TempSideralGreenwich, TempGreenwich, AngleHoraireSoleil, TempSideral, angleHoraire, AzimutCalculTemp As Double

        ' Calcul du jour julien
        jourjulien = calcul_jour_julien(DateDeTest)

        'Calcul position du soleil : Soleil fixe
        MS_Soleil = 357.5290 + (0.98560028 * jourjulien)
        'Longitude du Soleil
        ls = 280.459 + (0.98564736 * jourjulien)
        ' MS_Soleil is the mean anomaly and ls the mean longitude in degrees. The sine terms add
        ' the equation of centre to give lambdaSoleil. The angles are never reduced to 0–360,
        ' which the trig calls accept.
        lambdaSoleil = ls + (1.915 * Math.Sin((MS_Soleil) * Math.PI / 180)) + (0.020 * Math.Sin((2 * (MS_Soleil) * Math.PI / 180)))
        ' Calcule de l'oblique de l'ecliptique
        Oblec = 23.439 - 0.00000036 * jourjulien
        ' Calcule de l'ascension droite du soleil
        AngleHoraireSoleil = Math.Atan(Math.Cos(Oblec * Math.PI / 180) * Math.Sin(lambdaSoleil * Math.PI / 180) / Math.Cos(lambdaSoleil * Math.PI / 180)) * 57.29577951308232 / 15
        If Math.Cos(lambdaSoleil * Math.PI / 180) < 0 Then
            AngleHoraireSoleil = 12 + AngleHoraireSoleil
        End If
        If Math.Cos(lambdaSoleil * Math.PI / 180) > 0 And Math.Sin(lambdaSoleil * Math.PI / 180) < 0 Then
            AngleHoraireSoleil += 24
        End If
        ' Calcule de la déclinaisons du soleil
        betaSoleil = Math.Asin(Math.Sin(Oblec * Math.PI / 180) * Math.Sin(lambdaSoleil * Math.PI / 180)) * 180 / Math.PI

        ' Calcule du temps sideral greenwich en heures.
        MS_Soleil = jourjulien / 36525
        ' MS_Soleil is reused here to hold Julian centuries (days / 36525), so the mean anomaly is
        ' no longer available below.
        TempSideralGreenwich = (24110.54841 + 8640184.812866 * MS_Soleil + 0.093104 * (MS_Soleil * MS_Soleil) - 0.0000062 * (MS_Soleil * MS_Soleil * MS_Soleil)) / 3600
        ' Keeps only the position within the 24 h cycle; for example, 100.5 h becomes (4.1875 − 4)
        ' × 24 = 4.5 h.
        TempGreenwich = (TempSideralGreenwich / 24 - Int(TempSideralGreenwich / 24)) * 24

        'Temps sideral en degre
        TempSideral = 360 * TempGreenwich / 23.9344

        ' Heure diff meridienne
        angleHoraire = ((DateDeTest).Hour - 12 + (DateDeTest).Minute / 60 + (DateDeTest).Second / 3600 - longitude / 15) * 360 / 23.9344

        ' Calcule de la position du soleil
        ' -----------------------------------------
        ' Calcule de l'heure diff entre les deux meridiens
        AzimutCalculTemp = angleHoraire + TempSideral
        ' Calcule de l'angle horaire
        XSoleil = AzimutCalculTemp - (AngleHoraireSoleil * 15) + longitude
        ' calcule de l'altitude du soleil
        altitude = Math.Asin(Math.Sin(betaSoleil * Math.PI / 180) * Math.Sin(latitude * Math.PI / 180) - Math.Cos(betaSoleil * Math.PI / 180) * Math.Cos(latitude * Math.PI / 180) * Math.Cos(XSoleil * Math.PI / 180)) * 180 / Math.PI
        ' Calcule de son azimuth
        azimut = Math.Acos((Math.Sin(betaSoleil * Math.PI / 180) - Math.Sin(latitude * Math.PI / 180) * Math.Sin(altitude * Math.PI / 180)) / (Math.Cos(latitude * Math.PI / 180) * Math.Cos(altitude * Math.PI / 180))) * 180 / Math.PI
        'Si alpha négatif alors true atan2 sinon true
        YSoleil = Math.Cos(betaSoleil * Math.PI / 180) * Math.Sin(XSoleil * Math.PI / 180) / Math.Cos(altitude * Math.PI / 180)
        ' Acos above only returns 0 to 180 and loses the side. YSoleil carries the sign of
        ' sin(XSoleil), and a negative value mirrors the azimuth into 180 to 360.
        If YSoleil < 0 Then
            azimut = 360 - azimut
        End If

    End Sub
    ''' <summary>
    ''' Adds one step of surface heat flow; Interval is in days. Each surface gets conduction, and
    ''' Fenetre and Puit surfaces also get radiative loss and solar gain. The inside temperature is
    ''' SimTempInt plus DiffTempInt. The outside reference is TempSol for Plafond_Vrai_Sous_Sol and
    ''' Plancher_Sur_Sol, and SimTempExt for the other listed types.
    ''' </summary>
    Public Sub CalculEnergieSurfaces(ByVal Interval As Double)
        'Puisance et Energie des surfaces
        Dim TempBase, DiffTempInt As Double
        Dim pertes As Double
        'Interval en jour
        Interval *= 24 'Interval en heure
        ' The totals hold the current power, so they restart at 0 each call. The per-surface
        ' PerteConduction, PerteRadiative and GainSolaire keep accumulating across calls.
        SimPuissanceConductionTotal = 0
        SimPuissanceRadiativeTotal = 0
        SimPuissanceSolaireTotal = 0

        For NSurface As Integer = 0 To NbSurface - 1
            If Surface(NSurface).Type = cSurface.EnumTypeSurface.Mur_exterieur Or Surface(NSurface).Type = cSurface.EnumTypeSurface.Porte Then
                DiffTempInt = SimTempInt + Surface(NSurface).DiffTempInt
                'Conduction
                TempBase = DiffTempInt - SimTempExt
            ElseIf Surface(NSurface).Type = cSurface.EnumTypeSurface.Plafond_Vrai_Sous_Sol Then
                DiffTempInt = SimTempInt + Surface(NSurface).DiffTempInt
                'Conduction
                TempBase = DiffTempInt - TempSol
            ElseIf Surface(NSurface).Type = cSurface.EnumTypeSurface.Fenetre Then
                DiffTempInt = SimTempInt + Surface(NSurface).DiffTempInt
                'Conduction
                TempBase = DiffTempInt - SimTempExt
            ElseIf Surface(NSurface).Type = cSurface.EnumTypeSurface.Puit Then
                DiffTempInt = SimTempInt + Surface(NSurface).DiffTempInt
                'Conduction
                TempBase = DiffTempInt - SimTempExt
            ElseIf Surface(NSurface).Type = cSurface.EnumTypeSurface.Plafond_Dessus Then
                DiffTempInt = SimTempInt + Surface(NSurface).DiffTempInt
                'Conduction
                TempBase = DiffTempInt - SimTempExt
            ElseIf Surface(NSurface).Type = cSurface.EnumTypeSurface.Plafond_Vide_Sanitaire Then
                DiffTempInt = SimTempInt + Surface(NSurface).DiffTempInt
                'Conduction
                TempBase = DiffTempInt - SimTempExt
            ElseIf Surface(NSurface).Type = cSurface.EnumTypeSurface.Plancher_Sur_Sol Then
                DiffTempInt = SimTempInt + Surface(NSurface).DiffTempInt
                'Conduction
                TempBase = DiffTempInt - TempSol
            End If
            ' Positive watts mean heat leaves the house, since TempBase is inside minus outside.
            pertes = CalculPerteConduction(Surface(NSurface).Superficie, TempBase, Surface(NSurface).RSI)
            SimPuissanceConductionTotal += pertes
            ' W × hours gives Wh. Example: 56.78 W over a one-minute step (1/60 h) adds about 0.95
            ' Wh.
            Surface(NSurface).PerteConduction += pertes * Interval
            'Radiative et Gain Solaire
            If Surface(NSurface).Type = cSurface.EnumTypeSurface.Fenetre Or Surface(NSurface).Type = cSurface.EnumTypeSurface.Puit Then
                'Radiative
                pertes = CalculPerteRadiative(Surface(NSurface).Superficie, SimTempExt, SimTempInt + Surface(NSurface).DiffTempInt, Surface(NSurface).Emissivite)
                SimPuissanceRadiativeTotal += pertes
                Surface(NSurface).PerteRadiative += pertes * Interval
                'Solaire
                pertes = CalculGainSolaire(NSurface)
                SimPuissanceSolaireTotal += pertes
                Surface(NSurface).GainSolaire += pertes * Interval
            End If
        Next
        ' Summed in W and reported in kW, the unit CalculHausseTemp takes.
        SimPuissanceConductionTotal = SimPuissanceConductionTotal / 1000
        SimPuissanceRadiativeTotal = SimPuissanceRadiativeTotal / 1000
        SimPuissanceSolaireTotal = SimPuissanceSolaireTotal / 1000

    End Sub

    ''' <summary>
    ''' Formats a duration in days as days, hours, minutes and seconds. It first rounds to the
    ''' nearest second, so the Fix truncations below do not turn 0.9999999 s into 0.
    ''' </summary>
    Public Function DoubleToDateString(ByVal Time As Double) As String
        Dim j, h, m, s As Integer
        Time *= 86400
        Time = Math.Round(Time)
        Time /= 86400
        j = Fix(Time)
        Time -= j
        Time *= 24
        h = Fix(Time)
        Time -= h
        Time *= 60
        m = Fix(Time)
        Time -= m
        Time *= 60
        s = Fix(Time)
        ' Str puts a leading space before non-negative numbers, so 1.5 gives " 1j  12:00:00".
        Return (Str(j) + "j " + Str(h) + Format(m, ":00") + Format(s, ":00"))
    End Function
    ''' <summary>
    ''' Rewrites HouseNameFile from scratch, with each value on the line after its label, in the
    ''' order OuvreParametres reads back by position. Numbers use the current culture's format, and
    ''' dates use "d MMMM yyyy HH:mm:ss", which CDate must parse on reading. Errors are shown in a
    ''' message box and not rethrown.
    ''' </summary>
    Public Sub SauveParametres()
        Dim FS As IO.StreamWriter
        Try
            If IO.File.Exists(HouseNameFile) Then IO.File.Delete(HouseNameFile)
            FS = New IO.StreamWriter(HouseNameFile)
            ' The appended vbCrLf makes this write the title line plus one empty line, the two
            ' lines OuvreParametres skips before the first label.
            FS.WriteLine("Fichier de paramètres House Simulator" + vbCrLf)
            FS.WriteLine("HouseName :")
            FS.WriteLine(HouseName)
            FS.WriteLine("VolumeInterieur :")
            FS.WriteLine(VolumeInterieur)
            FS.WriteLine("VolumeBeton :")
            FS.WriteLine(VolumeBeton)
            FS.WriteLine("VolumeEau :")
            FS.WriteLine(VolumeEau)
            FS.WriteLine("EchangeurDebit :")
            FS.WriteLine(EchangeurDebit)
            FS.WriteLine("EchangeurEfficacite :")
            FS.WriteLine(EchangeurEfficacite)
            FS.WriteLine("Fuites :")
            FS.WriteLine(FuitesDebit)
            FS.WriteLine("TempSol :")
            FS.WriteLine(TempSol)
            FS.WriteLine("ChauffageSetPoint :")
            FS.WriteLine(ChauffageSetPoint)
            FS.WriteLine("ChauffageMaxPower :")
            FS.WriteLine(ChauffageMaxPower)
            FS.WriteLine("ChauffageEfficacite :")
            FS.WriteLine(ChauffageEfficacite)
            FS.WriteLine("ChauffageNbPersonne :")
            FS.WriteLine(ChauffageNbPersonne)
            FS.WriteLine("Chauffage Coût kWh :")
            FS.WriteLine(ChauffageCout)
            FS.WriteLine("ClimSetPoint :")
            FS.WriteLine(ClimSetPoint)
            FS.WriteLine("ClimMaxPower :")
            FS.WriteLine(ClimMaxPower)
            FS.WriteLine("ClimEfficacite :")
            FS.WriteLine(ClimEfficacite)
            FS.WriteLine("Clim Coût kWh :")
            FS.WriteLine(ClimCout)
            FS.WriteLine("Longitude :")
            FS.WriteLine(Longitude)
            FS.WriteLine("Latitude :")
            FS.WriteLine(Latitude)
            FS.WriteLine("OrientationMaison :")
            FS.WriteLine(OrientationMaison)
            FS.WriteLine("SimFixeDateHeure :")
            FS.WriteLine(Format(SimFixeDateHeure, "d MMMM yyyy HH:mm:ss"))
            FS.WriteLine("SimFixeTempExt :")
            FS.WriteLine(SimFixeTempExt)
            FS.WriteLine("SimSoleilEnsoleillement :")
            FS.WriteLine(SimSoleilEnsoleillement)
            FS.WriteLine("SimJourDate :")
            FS.WriteLine(Format(SimJourDate, "d MMMM yyyy HH:mm:ss"))
            FS.WriteLine("SimJourTempExtMin :")
            FS.WriteLine(SimJourTempExtMin)
            FS.WriteLine("SimJourTempExtMax :")
            FS.WriteLine(SimJourTempExtMax)
            FS.WriteLine("SimAnnuelleDonneesMeteo :")
            FS.WriteLine(SimAnnuelleDonneesMeteo)
            FS.WriteLine("SimAnnuelleDateDepart :")
            FS.WriteLine(Format(SimAnnuelleDateDepart, "d MMMM yyyy HH:mm:ss"))
            FS.WriteLine("SimAnnuelleDateFin :")
            FS.WriteLine(Format(SimAnnuelleDateFin, "d MMMM yyyy HH:mm:ss"))
            FS.WriteLine("NbSurface :")
            FS.WriteLine(NbSurface)

            ' Each surface block opens with an empty line, which the reader skips. The field order
            ' must match the reader's.
            For i As Integer = 0 To NbSurface - 1
                FS.WriteLine(vbCrLf + "Nom :")
                FS.WriteLine(Surface(i).Nom)
                FS.WriteLine("Type :")
                FS.WriteLine(Surface(i).Type)
                FS.WriteLine("GrandeurVerticale :")
                FS.WriteLine(Surface(i).GrandeurVerticale)
                FS.WriteLine("AuventHauteur :")
                FS.WriteLine(Surface(i).AuventHauteur)
                FS.WriteLine("AuventProfondeur :")
                FS.WriteLine(Surface(i).AuventProfondeur)
                FS.WriteLine("AuventTransparence :")
                FS.WriteLine(Surface(i).AuventTransparence)
                FS.WriteLine("Inclinaison :")
                FS.WriteLine(Surface(i).Inclinaison)
                FS.WriteLine("Inertie :")
                FS.WriteLine(Surface(i).Inertie)
                FS.WriteLine("Orientation :")
                FS.WriteLine(Surface(i).Orientation)
                FS.WriteLine("RSI :")
                FS.WriteLine(Surface(i).RSI)
                FS.WriteLine("Superficie :")
                FS.WriteLine(Surface(i).Superficie)
                FS.WriteLine("DiffTempInt :")
                FS.WriteLine(Surface(i).DiffTempInt)
                FS.WriteLine("Transparence :")
                FS.WriteLine(Surface(i).Transparence)
                FS.WriteLine("Emissivite :")
                FS.WriteLine(Surface(i).Emissivite)
            Next
            FS.Close()
        Catch ex As Exception
            MsgBox("Erreur lors de la sauvegarde du fichier : " + ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Positional reader: each value is taken from the line after its label, and the labels
    ''' themselves are never checked except in the three optional blocks. Any change to the write
    ''' order in SauveParametres must be mirrored here. Returns False when the file could not be read.
    ''' </summary>
    Public Function OuvreParametres() As Boolean
        Dim FS As IO.StreamReader = Nothing
        Dim i As Integer
        Try
            FS = New IO.StreamReader(HouseNameFile)
            FS.ReadLine()    '1ere ligne de texte
            FS.ReadLine()    'ligne vide
            FS.ReadLine()    'ligne tit
            HouseName = FS.ReadLine
            FS.ReadLine()    'ligne tit
            ' Doubles pass through MonCDbl, so a file written with either decimal mark reads back.
            ' Integer fields such as TempSol are assigned straight from the string by implicit
            ' conversion.
            VolumeInterieur = MonCDbl(FS.ReadLine, DecimalSeparator)
            FS.ReadLine()    'ligne tit
            VolumeBeton = MonCDbl(FS.ReadLine, DecimalSeparator)
            FS.ReadLine()    'ligne tit
            VolumeEau = MonCDbl(FS.ReadLine, DecimalSeparator)
            FS.ReadLine()    'ligne tit
            EchangeurDebit = MonCDbl(FS.ReadLine, DecimalSeparator)
            FS.ReadLine()    'ligne tit
            EchangeurEfficacite = MonCDbl(FS.ReadLine, DecimalSeparator)
            ' The line read here is either the "Fuites :" label, after which the value and the
            ' "TempSol :" label are read, or already the "TempSol :" label. Either way the next
            ' line is the TempSol value, so a file without the block still loads and FuitesDebit
            ' keeps its prior value.
            If FS.ReadLine = "Fuites :" Then        'Zone ajoutée pour Fuites
                FuitesDebit = MonCDbl(FS.ReadLine, DecimalSeparator)
                FS.ReadLine()
            End If
            TempSol = FS.ReadLine()
            FS.ReadLine()    'ligne tit
            ChauffageSetPoint = FS.ReadLine()
            FS.ReadLine()    'ligne tit
            ChauffageMaxPower = MonCDbl(FS.ReadLine, DecimalSeparator)
            FS.ReadLine()    'ligne tit
            ChauffageEfficacite = MonCDbl(FS.ReadLine, DecimalSeparator)
            FS.ReadLine()    'ligne tit
            ChauffageNbPersonne = FS.ReadLine()
            ' Same optional pattern for the heating cost. Afterward the stream stands at the
            ' ClimSetPoint value whether or not the block is present.
            If FS.ReadLine = "Chauffage Coût kWh :" Then        'Zone ajoutée pour Coût du kWh
                ChauffageCout = MonCDbl(FS.ReadLine, DecimalSeparator)
                FS.ReadLine()
            End If
            ClimSetPoint = FS.ReadLine()
            FS.ReadLine()    'ligne tit
            ClimMaxPower = MonCDbl(FS.ReadLine, DecimalSeparator)
            FS.ReadLine()    'ligne tit
            ClimEfficacite = MonCDbl(FS.ReadLine, DecimalSeparator)
            ' Same pattern again; the next line is the Longitude value in both cases.
            If FS.ReadLine = "Clim Coût kWh :" Then        'Zone ajoutée pour Coût du kWh
                ClimCout = MonCDbl(FS.ReadLine, DecimalSeparator)
                FS.ReadLine()
            End If
            Longitude = MonCDbl(FS.ReadLine, DecimalSeparator)
            FS.ReadLine()    'ligne tit
            Latitude = MonCDbl(FS.ReadLine, DecimalSeparator)
            FS.ReadLine()    'ligne tit
            OrientationMaison = FS.ReadLine()
            FS.ReadLine()    'ligne tit
            ' CDate parses the written month name with the current culture, so it must match the
            ' culture the file was written under.
            SimFixeDateHeure = CDate(FS.ReadLine)
            FS.ReadLine()    'ligne tit
            SimFixeTempExt = FS.ReadLine()
            FS.ReadLine()    'ligne tit
            SimSoleilEnsoleillement = MonCDbl(FS.ReadLine, DecimalSeparator)
            FS.ReadLine()    'ligne tit
            SimJourDate = CDate(FS.ReadLine)
            FS.ReadLine()    'ligne tit
            SimJourTempExtMin = FS.ReadLine()
            FS.ReadLine()    'ligne tit
            SimJourTempExtMax = FS.ReadLine()
            FS.ReadLine()    'ligne tit
            SimAnnuelleDonneesMeteo = FS.ReadLine()
            FS.ReadLine()    'ligne tit
            SimAnnuelleDateDepart = CDate(FS.ReadLine)
            FS.ReadLine()    'ligne tit
            SimAnnuelleDateFin = CDate(FS.ReadLine)
            FS.ReadLine()    'ligne tit
            NbSurface = FS.ReadLine()
            ' ReDim without Preserve drops the previous surfaces. Bound NbSurface gives one slot
            ' more than the loop fills.
            ReDim Surface(NbSurface)

            For i = 0 To NbSurface - 1
                Surface(i) = New cSurface
                FS.ReadLine()   'ligne vide
                FS.ReadLine()    'ligne tit
                Surface(i).Nom = FS.ReadLine()
                FS.ReadLine()    'ligne tit
                Surface(i).Type = CInt(FS.ReadLine())
                FS.ReadLine()    'ligne tit
                Surface(i).GrandeurVerticale = MonCDbl(FS.ReadLine, DecimalSeparator)
                FS.ReadLine()    'ligne tit
                Surface(i).AuventHauteur = MonCDbl(FS.ReadLine, DecimalSeparator)
                FS.ReadLine()    'ligne tit
                Surface(i).AuventProfondeur = MonCDbl(FS.ReadLine, DecimalSeparator)
                FS.ReadLine()    'ligne tit
                Surface(i).AuventTransparence = MonCDbl(FS.ReadLine, DecimalSeparator)
                FS.ReadLine()    'ligne tit
                ' These four fields go through CDbl directly, which accepts only the current
                ' culture's decimal mark.
                Surface(i).Inclinaison = CDbl(FS.ReadLine())
                FS.ReadLine()    'ligne tit
                Surface(i).Inertie = CDbl(FS.ReadLine())
                FS.ReadLine()    'ligne tit
                Surface(i).Orientation = CDbl(FS.ReadLine())
                FS.ReadLine()    'ligne tit
                Surface(i).RSI = MonCDbl(FS.ReadLine, DecimalSeparator)
                FS.ReadLine()    'ligne tit
                Surface(i).Superficie = MonCDbl(FS.ReadLine, DecimalSeparator)
                FS.ReadLine()    'ligne tit
                Surface(i).DiffTempInt = CDbl(FS.ReadLine())
                FS.ReadLine()    'ligne tit
                Surface(i).Transparence = MonCDbl(FS.ReadLine, DecimalSeparator)
                FS.ReadLine()    'ligne tit
                Surface(i).Emissivite = MonCDbl(FS.ReadLine, DecimalSeparator)
            Next
            FS.Close()
            Return True
        Catch ex As Exception
            ' Any failure, such as a short file or an unparseable value, closes the reader and
            ' returns False. Globals assigned before the failure keep their new values.
            If FS IsNot Nothing Then FS.Close()
            MsgBox("Erreur lors de l'ouverture du fichier : " + ex.ToString)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Loads rows from the fixed-column weather file into TableauMeteo, keeping lines by day in the
    ''' requested span. It returns True only when at least one row per hour of the span was kept.
    ''' Otherwise it shows the file's first and last dates and returns False.
    ''' </summary>
    Public Function LitDonneeMeteo() As Boolean
        Dim Annee, Day, Month, Heure As Integer
        Dim Line As String
        'Compteur nb de donnée de type champ de donnée
        Dim JourTemp, DateDebutFichier, DateFinFichier As DateTime
        Dim SortiePrincipale As Boolean
        Dim FS As IO.StreamReader = Nothing

        DateDebutFichier = New DateTime
        DateFinFichier = New DateTime
        Try
            Dim Compteur As Integer

            FS = New IO.StreamReader(SimAnnuelleDonneesMeteo)

            ' Expected row count: the whole hours between the two dates at midnight. Example: 1
            ' January to 3 January gives 48.
            NbDonneeMeteo = DateDiff(DateInterval.Hour, SimAnnuelleDateDepart.Date, SimAnnuelleDateFin.Date)
            ' Rows are hours and columns run 0 to 10, with only 0 to 8 filled below. Bound
            ' NbDonneeMeteo leaves room for NbDonneeMeteo + 1 rows; one more kept line raises an
            ' index error, which the Catch turns into False.
            ReDim TableauMeteo(NbDonneeMeteo, 10)
            Compteur = 0
            'Lecture du fichier
            While (Not FS.EndOfStream)
                Line = FS.ReadLine
                ' Fixed widths: 6 leading characters are skipped, then year (4), month (2), day
                ' (2) and hour (2). A line shorter than these offsets makes Remove throw, and the
                ' load returns False.
                Line = Line.Remove(0, 6)
                Annee = Left(Line, 4)
                Line = Line.Remove(0, 4)
                Month = Left(Line, 2)
                Line = Line.Remove(0, 2)
                Day = Left(Line, 2)
                Line = Line.Remove(0, 2)
                Heure = Left(Line, 2)
                Line = Line.Remove(0, 2)
                JourTemp = DateSerial(Annee, Month, Day)
                ' DateDebutFichier starts as the default DateTime, equal to Nothing, so only the
                ' first line's date is stored.
                If DateDebutFichier = Nothing Then
                    DateDebutFichier = JourTemp
                End If
                ' JourTemp carries no hour, so every line of a day from the start day up to the end
                ' day, which the run does not reach, is kept.
                If (JourTemp >= SimAnnuelleDateDepart.Date) And (JourTemp < SimAnnuelleDateFin.Date) Then
                    ' Each column takes a fixed-width field converted to Integer, and the Remove
                    ' widths skip the separators between fields.
                    TableauMeteo(Compteur, 0) = Left(Line, 4)
                    Line = Line.Remove(0, 4)
                    TableauMeteo(Compteur, 1) = Left(Line, 4)
                    Line = Line.Remove(0, 5)
                    TableauMeteo(Compteur, 2) = Left(Line, 5)
                    Line = Line.Remove(0, 6)
                    TableauMeteo(Compteur, 3) = Left(Line, 5)
                    Line = Line.Remove(0, 6)
                    TableauMeteo(Compteur, 4) = Left(Line, 5)
                    Line = Line.Remove(0, 6)
                    TableauMeteo(Compteur, 5) = Left(Line, 4)
                    Line = Line.Remove(0, 5)
                    TableauMeteo(Compteur, 6) = Left(Line, 4)
                    ' Skips 42 characters that are not stored in the table.
                    Line = Line.Remove(0, 42)
                    TableauMeteo(Compteur, 7) = Left(Line, 5)
                    Line = Line.Remove(0, 5)
                    TableauMeteo(Compteur, 8) = Left(Line, 5)
                    Line = Line.Remove(0, 5)
                    Compteur += 1
                End If
            End While
            ' The last line read, kept or not, gives the end date shown in the message.
            DateFinFichier = JourTemp
            FS.Close()
            If Compteur < NbDonneeMeteo Then
                MsgBox("Le fichier Météo ne contient pas l'intervale de date demandée, veuillez choisir une date entre " + DateDebutFichier.ToString + " et " + DateFinFichier.ToString)
                SortiePrincipale = False
            Else
                SortiePrincipale = True
            End If
        Catch ex As Exception
            If FS IsNot Nothing Then FS.Close()
            MsgBox("Erreur lors de l'ouverture du fichier météo : " + ex.ToString)
            SortiePrincipale = False
        End Try
        Return (SortiePrincipale)
    End Function

    ''' <summary>
    ''' Accepts '.' or ',' as the decimal mark by turning both into DecimalCaractere, then calls
    ''' CDbl with the current culture. Example: with ',' as separator, "0.2839" becomes "0,2839",
    ''' which parses to 0.2839.
    ''' </summary>
    Public Function MonCDbl(ByVal Expression As String, ByVal DecimalCaractere As Char) As Double
        Expression = Expression.Replace(".", CStr(DecimalCaractere))
        Expression = Expression.Replace(",", CStr(DecimalCaractere))
        Return (CDbl(Expression))
    End Function

End Module
