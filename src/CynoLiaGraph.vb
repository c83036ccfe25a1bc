' Draws up to ten curves of (X, Y) points on a WinForms panel placed on a host control, as a grid
' with axis labels and one coloured polyline per curve. The caller sets NbCourbe or XSize, or
' calls Init, to allocate and clear the point buffers; PlotXY then appends points, and
' DessineGraph renders them. The curve buffers, the axis range and the label controls are shared
' state: the range is read at drawing time, and the label arrays must hold one label per interior
' grid line. The panel stays hidden until the first DessineGraph call that finds a drawable area.
Partial Public Class CynoLiaGraph
    Private FondPt As Panel
    Private PictureZonePt As PictureBox
    Private XLabelPt() As Label
    Private YLabelPt() As Label
    Private Const NB_COURBE_MAX As Integer = 10
    ''' <summary>
    ''' Each curve buffer is allocated with upper bound NB_POINT_MAX, but PlotXY stops accepting
    ''' points once the count reaches this value.
    ''' </summary>
    Private Const NB_POINT_MAX As Integer = 2000
    Private Structure StCourbe
        ''' <summary>
        ''' Number of points stored so far, and the index where PlotXY writes the next one.
        ''' </summary>
        Dim Pointeur As Integer
        Dim CourbeX() As Double
        Dim CourbeY() As Double
    End Structure
    ''' <summary>
    ''' Value of X mapped to the right edge of the plot area; X = 0 maps to the left edge.
    ''' </summary>
    Private CynoLiaGraph_XSize As Integer = 1024
    Private CynoLiaGraph_YMin As Double = 0.0
    Private CynoLiaGraph_YMax As Double = 100.0
    ''' <summary>
    ''' Margins in pixels that are left outside the picture box for the Y labels (left) and the X
    ''' labels (bottom).
    ''' </summary>
    Private CynoLiaGraph_MargeGauche As Integer = 30
    Private CynoLiaGraph_MargeBas As Integer = 15
    ''' <summary>
    ''' Indexed by curve number in DessineGraph, so its ten entries give one colour per curve up to
    ''' NB_COURBE_MAX.
    ''' </summary>
    Public CynoLiaGraph_ColorList() As Drawing.Color = {Drawing.Color.Blue, Drawing.Color.White, Drawing.Color.Red, Drawing.Color.Yellow, Drawing.Color.Green, Drawing.Color.Orange, Drawing.Color.Gray, Drawing.Color.Purple, Drawing.Color.Beige, Drawing.Color.ForestGreen}
    Private CynoLiaGraph_NbCourbe As Integer
    Private CynoLiaGraph_Courbes(NB_COURBE_MAX) As StCourbe
    Private CynoLiaGraph_ColorGrid As Drawing.Color = Color.DarkSlateGray
    Private CynoLiaGraph_XGridNumber As Integer = 10
    Private CynoLiaGraph_YGridNumber As Integer = 10
    Public Property YMin() As Double
        Get
            YMin = CynoLiaGraph_YMin
        End Get
        Set(ByVal Valeur As Double)
            ' A new minimum is accepted only below the current maximum, so the order of sets
            ' matters: to move from 0..100 to 200..300, set YMax first, or YMin = 200 is refused.
            If Valeur < CynoLiaGraph_YMax Then
                CynoLiaGraph_YMin = Valeur
            End If
        End Set
    End Property
    Public Property YMax() As Double
        Get
            YMax = CynoLiaGraph_YMax
        End Get
        Set(ByVal Valeur As Double)
            If Valeur > CynoLiaGraph_YMin Then
                CynoLiaGraph_YMax = Valeur
            End If
        End Set
    End Property
    Public Property NbCourbe() As Integer
        Get
            NbCourbe = CynoLiaGraph_NbCourbe
        End Get
        Set(ByVal Valeur As Integer)
            If Valeur < 1 Or Valeur > NB_COURBE_MAX Then
                Exit Property
            End If
            ' Setting the current count again returns early, so plotted points are kept; any other
            ' valid count clears every curve through Init.
            If Valeur = CynoLiaGraph_NbCourbe Then
                Exit Property
            End If
            CynoLiaGraph_NbCourbe = Valeur

            Init()
        End Set
    End Property
    Public Property XGridNumber() As Integer
        Get
            XGridNumber = CynoLiaGraph_XGridNumber
        End Get
        Set(ByVal Valeur As Integer)
            If Valeur < 1 Then
                Exit Property
            End If

            'Undim old object
            For i = 0 To XGridNumber - 2
                ' The loop bound is read before the stored count is updated, so it covers exactly
                ' the labels created for the old count.
                FondPt.Controls.Remove(XLabelPt(i))
                XLabelPt(i) = Nothing
            Next
            'Dim new object
            If Valeur >= 2 Then
                ' N grid divisions have N - 1 interior lines, so N - 1 labels are created; with a
                ' count of 1 no labels are needed.
                ReDim XLabelPt(Valeur - 2)
                For i = 0 To Valeur - 2
                    XLabelPt(i) = New Label
                    XLabelPt(i).AutoSize = True
                    FondPt.Controls.Add(XLabelPt(i))
                Next
            End If

            ' Stored last so that the removal loop above still sees the old count; the new labels
            ' get text and position only at the next DessineGraph.
            CynoLiaGraph_XGridNumber = Valeur

        End Set
    End Property
    Public Property YGridNumber() As Integer
        Get
            YGridNumber = CynoLiaGraph_YGridNumber
        End Get
        Set(ByVal Valeur As Integer)
            If Valeur < 1 Then
                Exit Property
            End If

            'Undim old object
            For i = 0 To YGridNumber - 2
                ' Same scheme as XGridNumber: labels for the old count are removed from the panel
                ' before N - 1 new ones are added.
                FondPt.Controls.Remove(YLabelPt(i))
                YLabelPt(i) = Nothing
            Next
            'Dim new object
            If Valeur >= 2 Then
                ReDim YLabelPt(Valeur - 2)
                For i = 0 To Valeur - 2
                    YLabelPt(i) = New Label
                    YLabelPt(i).AutoSize = True
                    FondPt.Controls.Add(YLabelPt(i))
                Next
            End If

            CynoLiaGraph_YGridNumber = Valeur

        End Set
    End Property
    Public Property XSize() As Integer
        Get
            XSize = CynoLiaGraph_XSize
        End Get
        Set(ByVal Valeur As Integer)
            ' Changing the X extent also clears all curves and redraws, through Init.
            If Valeur >= 1 Then
                CynoLiaGraph_XSize = Valeur
                Init()
            End If

        End Set
    End Property
    Public Property Top() As Integer
        Get
            Top = FondPt.Top
        End Get
        Set(ByVal ValeurEntiere As Integer)
            If ValeurEntiere >= 0 Then
                FondPt.Top = ValeurEntiere
            End If
        End Set
    End Property
    Public Property Left() As Integer
        Get
            Left = FondPt.Left
        End Get
        Set(ByVal Valeur As Integer)
            If Valeur >= 0 Then
                FondPt.Left = Valeur
            End If
        End Set
    End Property
    Public Property Height() As Integer
        Get
            Height = FondPt.Height
        End Get
        Set(ByVal Valeur As Integer)
            ' Height must be at least the bottom margin; DessineGraph still skips drawing unless
            ' the area left above the margin is at least one pixel.
            If Valeur >= CynoLiaGraph_MargeBas Then
                FondPt.Height = Valeur
            End If
        End Set
    End Property
    Public Property Width() As Integer
        Get
            Width = FondPt.Width
        End Get
        Set(ByVal Valeur As Integer)
            ' Width must be at least the left margin; the remaining width becomes the plot area.
            If Valeur >= CynoLiaGraph_MargeGauche Then
                FondPt.Width = Valeur
            End If
        End Set
    End Property
    ''' <summary>
    ''' sender is late-bound and must expose a Controls collection, since the panel is added to it
    ''' at the end.
    ''' </summary>
    Public Sub New(ByVal sender As Object)

        'Object definition
        FondPt = New Panel
        With FondPt
            ' Kept hidden until DessineGraph has drawn a first image.
            .Visible = False
            .BackColor = Drawing.Color.White
        End With
        PictureZonePt = New PictureBox
        With PictureZonePt
            .BackColor = Drawing.Color.Black
        End With
        FondPt.Controls.Add(PictureZonePt)
        ' Uses the default grid count of 10, which gives 9 X labels and 9 Y labels.
        ReDim XLabelPt(XGridNumber - 2)
        For i = 0 To XGridNumber - 2
            XLabelPt(i) = New Label
            XLabelPt(i).AutoSize = True
            FondPt.Controls.Add(XLabelPt(i))
        Next
        ReDim YLabelPt(YGridNumber - 2)
        For i = 0 To YGridNumber - 2
            YLabelPt(i) = New Label
            YLabelPt(i).AutoSize = True
            FondPt.Controls.Add(YLabelPt(i))
        Next
        sender.Controls.Add(FondPt)

    End Sub
    Public Sub Init()

        ' Only the first NbCourbe curves are reset; PlotXY writes into the arrays allocated here,
        ' so this must run before points are added.
        For i = 0 To CynoLiaGraph_NbCourbe - 1
            CynoLiaGraph_Courbes(i).Pointeur = 0
            ReDim CynoLiaGraph_Courbes(i).CourbeX(NB_POINT_MAX)
            ReDim CynoLiaGraph_Courbes(i).CourbeY(NB_POINT_MAX)
        Next

        DessineGraph()

    End Sub
    Public Sub SetRange(ByVal XSize As Integer, ByVal YMin As Double, ByVal YMax As Double)
        ' Unlike the XSize property, this accepts X extents only from 10 upward and neither clears
        ' curves nor redraws; call DessineGraph afterwards.
        If XSize >= 10 Then
            CynoLiaGraph_XSize = XSize
        End If
        If YMax > YMin Then
            CynoLiaGraph_YMax = YMax
            CynoLiaGraph_YMin = YMin
        End If
    End Sub
    ''' <summary>
    ''' Draws the plot area inside the left and bottom margins: the grid, the labels at the grid
    ''' lines and every curve's points scaled from 0..XSize and YMin..YMax; then shows the panel.
    ''' </summary>
    Public Sub DessineGraph()
        ' Plot area size in pixels, with the margins removed.
        Dim Largeur As Integer = FondPt.Width - CynoLiaGraph_MargeGauche
        Dim Hauteur As Integer = FondPt.Height - CynoLiaGraph_MargeBas
        If Largeur < 1 Or Hauteur < 1 Then Exit Sub
        PictureZonePt.SetBounds(CynoLiaGraph_MargeGauche, 0, Largeur, Hauteur)
        Dim Image As New Bitmap(Largeur, Hauteur)
        Using G As Graphics = Graphics.FromImage(Image), Crayon As New Pen(CynoLiaGraph_ColorGrid)
            G.Clear(PictureZonePt.BackColor)
            'Grille et étiquettes
            For i = 0 To CynoLiaGraph_XGridNumber - 2
                ' The product is divided as Double and rounded to an Integer pixel; with Largeur
                ' 400 and 10 divisions, line i = 0 falls at X = 40.
                Dim X As Integer = (i + 1) * Largeur / CynoLiaGraph_XGridNumber
                G.DrawLine(Crayon, X, 0, X, Hauteur)
                ' Label shows the X value at that line; with XSize 1024 and 10 divisions the first
                ' label reads 102.4.
                XLabelPt(i).Text = Format((i + 1) * CynoLiaGraph_XSize / CynoLiaGraph_XGridNumber, "0.#")
                ' Centred horizontally on its grid line and placed just below the plot area, in
                ' the bottom margin.
                XLabelPt(i).Location = New Point(CynoLiaGraph_MargeGauche + X - XLabelPt(i).Width / 2, Hauteur)
            Next
            For i = 0 To CynoLiaGraph_YGridNumber - 2
                ' Measured up from the bottom because pixel Y grows downward; with Hauteur 200 and
                ' 10 divisions the first line is at Y = 180.
                Dim Y As Integer = Hauteur - (i + 1) * Hauteur / CynoLiaGraph_YGridNumber
                G.DrawLine(Crayon, 0, Y, Largeur, Y)
                ' With YMin 0 and YMax 100, the first line is labelled 10.
                YLabelPt(i).Text = Format(CynoLiaGraph_YMin + (i + 1) * (CynoLiaGraph_YMax - CynoLiaGraph_YMin) / CynoLiaGraph_YGridNumber, "0.#")
                YLabelPt(i).Location = New Point(CynoLiaGraph_MargeGauche - YLabelPt(i).Width, Y - YLabelPt(i).Height / 2)
            Next
            'Courbes
            For c = 0 To CynoLiaGraph_NbCourbe - 1
                ' DrawLines needs at least two points, so curves holding zero or one point are
                ' skipped.
                If CynoLiaGraph_Courbes(c).Pointeur >= 2 Then
                    Dim Points(CynoLiaGraph_Courbes(c).Pointeur - 1) As PointF
                    For p = 0 To CynoLiaGraph_Courbes(c).Pointeur - 1
                        ' Example: X = 512 with XSize 1024 and Largeur 400 gives 200 pixels.
                        Points(p).X = CynoLiaGraph_Courbes(c).CourbeX(p) * Largeur / CynoLiaGraph_XSize
                        ' Flipped so that YMin sits at the bottom; Y = 25 in range 0..100 with
                        ' Hauteur 200 gives 200 - 50 = 150.
                        Points(p).Y = Hauteur - (CynoLiaGraph_Courbes(c).CourbeY(p) - CynoLiaGraph_YMin) * Hauteur / (CynoLiaGraph_YMax - CynoLiaGraph_YMin)
                    Next
                    Using CrayonCourbe As New Pen(CynoLiaGraph_ColorList(c))
                        G.DrawLines(CrayonCourbe, Points)
                    End Using
                End If
            Next
        End Using
        ' The previous bitmap is disposed before it is replaced, so repeated redraws don't
        ' accumulate images.
        If PictureZonePt.Image IsNot Nothing Then PictureZonePt.Image.Dispose()
        PictureZonePt.Image = Image
        FondPt.Visible = True
    End Sub
    ''' <summary>
    ''' Appends one point to a curve without redrawing; call DessineGraph to show it.
    ''' </summary>
    Public Sub PlotXY(ByVal Courbe As Integer, ByVal X As Double, ByVal Y As Double)

        ' When the buffer is full, further points are dropped without any error.
        If CynoLiaGraph_Courbes(Courbe).Pointeur >= NB_POINT_MAX Then Exit Sub

        CynoLiaGraph_Courbes(Courbe).CourbeX(CynoLiaGraph_Courbes(Courbe).Pointeur) = X
        CynoLiaGraph_Courbes(Courbe).CourbeY(CynoLiaGraph_Courbes(Courbe).Pointeur) = Y
        CynoLiaGraph_Courbes(Courbe).Pointeur += 1

    End Sub
End Class
