''' <summary>
''' Holds the description of one building surface: its type, area, orientation and tilt, the size of
''' any awning, its physical properties (RSI, transparency, emissivity, inertia) and its
''' heat-exchange values. Each validated setter silently ignores a value outside its range, so the
''' field keeps its previous value and the caller gets no error. The three heat-loss and solar-gain
''' values are stored as given, without checks.
''' </summary>
Public Class cSurface
    'Types de surface, dans l'ordre de cbType et de ImageList1
    Public Enum EnumTypeSurface
        Mur_exterieur
        Plafond_Vrai_Sous_Sol
        Fenetre
        Puit
        Plafond_Dessus
        Plafond_Vide_Sanitaire
        Plancher_Sur_Sol
        Porte
    End Enum
    'Propriétés géométriques
    Private pNom As String
    ''' <summary>
    ''' Starts at -1, which the Type setter also accepts and which matches no EnumTypeSurface
    ''' member.
    ''' </summary>
    Private pType As Integer = -1
    Private pSuperficie As Double
    Private pOrientation As Double
    Private pInclinaison As Double
    'Dimensions verticales de la surface
    Private pGrandeurVertical As Double
    'Dimensions des auvents au dessus ou à côté d'une surface
    Private pAuventHauteur As Double
    Private pAuventProfondeur As Double
    Private pAuventTransparence As Double
    'Propriétés physiques
    Private pRSI As Double
    Private pTransparence As Double
    Private pEmissivite As Double
    Private pInertie As Double
    'Échanges thermiques
    Private pDiffTempInt As Double
    Private pPerteConduction As Double
    Private pPerteRadiative As Double
    Private pGainSolaire As Double
    'Propriétés géométriques
    Property Nom() As String
        Set(ByVal value As String)
            ' An empty string, or Nothing (which VB compares equal to ""), is refused, so the name
            ' keeps its previous value.
            If value <> "" Then
                pNom = value
            End If
        End Set
        Get
            Nom = pNom
        End Get
    End Property
    Property Type() As Integer
        Set(ByVal value As Integer)
            ' Accepts -1 or the eight enum positions 0 to 7; anything else leaves the type
            ' unchanged.
            If value >= -1 And value <= 7 Then
                pType = value
            End If
        End Set
        Get
            Type = pType
        End Get
    End Property
    Property Superficie() As Double
        Set(ByVal value As Double)
            If value >= 0 Then
                pSuperficie = value
            End If
        End Set
        Get
            Superficie = pSuperficie
        End Get
    End Property
    Property Orientation() As Double
        Set(ByVal value As Double)
            ' 360 is refused, so a caller holding 360 must pass 0 instead.
            If value >= 0 And value < 360 Then
                pOrientation = value
            End If
        End Set
        Get
            Orientation = pOrientation
        End Get
    End Property
    Property Inclinaison() As Double
        Set(ByVal value As Double)
            ' Tilt is limited to 0..90; larger values are ignored.
            If value >= 0 And value <= 90 Then
                pInclinaison = value
            End If
        End Set
        Get
            Inclinaison = pInclinaison
        End Get
    End Property
    '***************************
    'Dimensions verticales
    Property GrandeurVerticale() As Double
        Set(ByVal value As Double)
            If value >= 0 Then
                pGrandeurVertical = value
            End If
        End Set
        Get
            GrandeurVerticale = pGrandeurVertical
        End Get
    End Property
    '*****************************************
    'Propriétés pour les auvents
    Property AuventHauteur() As Double
        Set(ByVal value As Double)
            If value >= 0 Then
                pAuventHauteur = value
            End If
        End Set
        Get
            AuventHauteur = pAuventHauteur
        End Get
    End Property
    Property AuventProfondeur() As Double
        Set(ByVal value As Double)
            If value >= 0 Then
                pAuventProfondeur = value
            End If
        End Set
        Get
            AuventProfondeur = pAuventProfondeur
        End Get
    End Property
    Property AuventTransparence() As Double
        Set(ByVal value As Double)
            ' Same 0..1 fraction range as Transparence and Emissivite below.
            If value >= 0 And value <= 1 Then
                pAuventTransparence = value
            End If
        End Set
        Get
            AuventTransparence = pAuventTransparence
        End Get
    End Property
    
    '********************************************************
    'Propriétés physiques
    Property RSI() As Double
        Set(ByVal value As Double)
            ' Zero is refused, although the field starts at 0 until a positive value is set;
            ' Inertie follows the same rule.
            If value > 0 Then
                pRSI = value
            End If
        End Set
        Get
            RSI = pRSI
        End Get
    End Property
    Property Transparence() As Double
        Set(ByVal value As Double)
            If value >= 0 And value <= 1 Then
                pTransparence = value
            End If
        End Set
        Get
            Transparence = pTransparence
        End Get
    End Property
    Property Emissivite() As Double
        Set(ByVal value As Double)
            If value >= 0 And value <= 1 Then
                pEmissivite = value
            End If
        End Set
        Get
            Emissivite = pEmissivite
        End Get
    End Property
    Property Inertie() As Double
        Set(ByVal value As Double)
            If value > 0 Then
                pInertie = value
            End If
        End Set
        Get
            Inertie = pInertie
        End Get
    End Property
    '**********************************************************
    'Échanges thermiques
    Property DiffTempInt() As Double
        Set(ByVal value As Double)
            ' Temperature differences outside -50..50 are ignored.
            If value >= -50 And value <= 50 Then
                pDiffTempInt = value
            End If
        End Set
        Get
            DiffTempInt = pDiffTempInt
        End Get
    End Property
    Property PerteConduction() As Double
        Set(ByVal value As Double)
            ' The results below take any value, negative included, with no range check.
            pPerteConduction = value
        End Set
        Get
            PerteConduction = pPerteConduction
        End Get
    End Property
    Property PerteRadiative() As Double
        Set(ByVal value As Double)
            pPerteRadiative = value
        End Set
        Get
            PerteRadiative = pPerteRadiative
        End Get
    End Property
    Property GainSolaire() As Double
        Set(ByVal value As Double)
            pGainSolaire = value
        End Set
        Get
            GainSolaire = pGainSolaire
        End Get
    End Property
End Class
