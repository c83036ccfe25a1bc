' Declares the window's form class: the constructor builds the Form base and then calls
' InitializeComponent, and Dispose releases the components container before the base form does its
' own cleanup. The Friend WithEvents fields hold the window's controls, including the gbSurfaces,
' gbSurfaceDetails, gbSimulation and gbTotal group boxes, the three-page tcSimulation tab control
' with its date pickers, NumericUpDown inputs and TrackBars, the pLegendTemp panel of labels, and
' two parallel sets of menu items. Other code in the class reaches these controls through the
' fields, and each Handles clause works only while its field holds the instance that raises the
' event.
Partial Public Class Form1

    Inherits Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' DebuggerNonUserCode marks the constructor as non-user code, so with Just My Code enabled the
    ''' debugger steps over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The Form base must be fully constructed before InitializeComponent sets any form
        ' property or control field.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Form disposal run even when disposing the container
        ' throws.
        Try
            ' The disposing flag is True only on an explicit Dispose call. On the finalizer path
            ' it is False and the container is left alone, because the managed objects it holds
            ' may already have been finalized. A Nothing container is skipped.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component that was added to it.
                components.Dispose()
            End If
        Finally
            ' Passing the same flag on lets the base Form run the cleanup that matches whichever
            ' path was taken.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' WithEvents makes each field act like a property: assigning a new control unhooks the
    ''' Handles-clause handlers from the old instance and hooks them to the new one, so a control
    ''' swapped at run time keeps its handlers. Friend exposes the field to the whole assembly.
    ''' </summary>
    Friend WithEvents gbSurfaces As System.Windows.Forms.GroupBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents gbSurfaceDetails As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown keeps its value as a Decimal and clamps it to Minimum and Maximum, so code
    ''' reading numInclinaison or numOrientation receives a Decimal.
    ''' </summary>
    Friend WithEvents numInclinaison As System.Windows.Forms.NumericUpDown
    Friend WithEvents numOrientation As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents txtSuperficie As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtNomt As System.Windows.Forms.TextBox
    Friend WithEvents gbSimulation As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The three TabPage fields that follow are pages of this control; SelectedIndex or SelectedTab
    ''' reports which page is current.
    ''' </summary>
    Friend WithEvents tcSimulation As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker always returns a full DateTime in Value, even when it displays only the
    ''' date or only the time, so readers must ignore or trim the part they do not use.
    ''' </summary>
    Friend WithEvents dtHF_Moment As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents numHF_TempExt As System.Windows.Forms.NumericUpDown
    Friend WithEvents dtJ_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lbSimSoleilEnsoleillement As System.Windows.Forms.Label
    ''' <summary>
    ''' TrackBar.Value is an Integer held between Minimum and Maximum; assigning a value outside
    ''' that range raises ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents tbSimSoleilEnsoleillement As System.Windows.Forms.TrackBar
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents numJ_TempExtMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents numJ_TempExtMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents dtA_DateFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents dtA_DateDebut As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtA_DonneesMeteo is an ordinary TextBox beside btnParcourir, so its Text can be typed
    ''' directly as well as filled from code.
    ''' </summary>
    Friend WithEvents txtA_DonneesMeteo As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents btnParcourir As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    ''' <summary>
    ''' These three TextBox fields carry plain strings, so any number shown in them must be
    ''' formatted to text by the code that fills them.
    ''' </summary>
    Friend WithEvents txtCS_Rayonnement As System.Windows.Forms.TextBox
    Friend WithEvents txtCS_Azimut As System.Windows.Forms.TextBox
    Friend WithEvents txtCS_Altitude As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This block of menu items and the later block with the 1 suffix have matching names. A
    ''' Handles clause must name the exact field whose item raises Click.
    ''' </summary>
    Friend WithEvents FichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NouveauToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OuvrirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EnregistrerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnregistrersousToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImprimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AperçuavantimpressionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutilsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbTotal As System.Windows.Forms.GroupBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Legende4 As System.Windows.Forms.Label
    Friend WithEvents LegendeTempIntUnit As System.Windows.Forms.Label
    Friend WithEvents Legende7 As System.Windows.Forms.Label
    Friend WithEvents LegendeTempExtUnit As System.Windows.Forms.Label
    Friend WithEvents Legende6 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Legende3 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Legende2 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Legende5 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Legende1 As System.Windows.Forms.Label
    Friend WithEvents LegendeX As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Legende and Label fields above are plain Label controls whose Text and colours can be
    ''' changed from code at run time.
    ''' </summary>
    Friend WithEvents pLegendTemp As System.Windows.Forms.Panel
    Friend WithEvents lbEmissivite As System.Windows.Forms.Label
    Friend WithEvents tbEmissivite As System.Windows.Forms.TrackBar
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lbMomentSimule As System.Windows.Forms.Label
    ''' <summary>
    ''' Button1 and Button2 raise Click to code only through a Handles clause on these fields or an
    ''' AddHandler call.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' ImageList1 stores images by index or key for the controls that refer to it.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lbLegendeEnergie As System.Windows.Forms.Label
    Friend WithEvents lbSimSoleilEnsoleillementB As System.Windows.Forms.Label
    ''' <summary>
    ''' The B-suffixed label and TrackBar pair sit beside tbSimSoleilEnsoleillement and its label,
    ''' so a change to one pair's range or text leaves the other pair untouched.
    ''' </summary>
    Friend WithEvents tbSimSoleilEnsoleillementB As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÀProposToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FichierToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NouveauToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OuvrirToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EnregistrerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnregistrersousToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImprimerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AperçuavantimpressionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuitterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutilsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The designer rewrites this region, so hand-written members of Form1 belong outside it.
    ''' </summary>
    Friend WithEvents ÀproposdeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#End Region


End Class
