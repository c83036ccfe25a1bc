<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsForm
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.txtLatitude = New System.Windows.Forms.TextBox
        Me.numTempSol = New System.Windows.Forms.NumericUpDown
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtLongitude = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.numOrientationMaison = New System.Windows.Forms.NumericUpDown
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtChauffageCout = New System.Windows.Forms.TextBox
        Me.numChauffageNbPers = New System.Windows.Forms.NumericUpDown
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.numChauffageTempSet = New System.Windows.Forms.NumericUpDown
        Me.numChauffageEfficacite = New System.Windows.Forms.NumericUpDown
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtChauffageMaxPower = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtClimCout = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.numClimEfficacite = New System.Windows.Forms.NumericUpDown
        Me.Label87 = New System.Windows.Forms.Label
        Me.numClimTempSet = New System.Windows.Forms.NumericUpDown
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtClimMaxPower = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtFuites = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtEchangeurDebit = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.numEchangeEfficacite = New System.Windows.Forms.NumericUpDown
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtVolumeInterieur = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtVolumeBeton = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.txtVolumeEau = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.numTempSol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOrientationMaison, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.numChauffageNbPers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numChauffageTempSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numChauffageEfficacite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.numClimEfficacite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numClimTempSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numEchangeEfficacite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(12, 6)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(420, 242)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.ComboBox1)
        Me.TabPage4.Controls.Add(Me.Label74)
        Me.TabPage4.Controls.Add(Me.txtLatitude)
        Me.TabPage4.Controls.Add(Me.PictureBox4)
        Me.TabPage4.Controls.Add(Me.numTempSol)
        Me.TabPage4.Controls.Add(Me.Label41)
        Me.TabPage4.Controls.Add(Me.Label75)
        Me.TabPage4.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.txtLongitude)
        Me.TabPage4.Controls.Add(Me.Label43)
        Me.TabPage4.Controls.Add(Me.numOrientationMaison)
        Me.TabPage4.ImageIndex = 0
        Me.TabPage4.Location = New System.Drawing.Point(4, 42)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(412, 196)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Emplacement"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(144, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Grandes Villes (pop > 100 000)"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ComboBox1.Location = New System.Drawing.Point(147, 27)
        Me.ComboBox1.MaxDropDownItems = 15
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(251, 21)
        Me.ComboBox1.Sorted = True
        Me.ComboBox1.TabIndex = 2
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(129, 71)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(14, 13)
        Me.Label74.TabIndex = 42
        Me.Label74.Text = "C"
        '
        'txtLatitude
        '
        Me.txtLatitude.Location = New System.Drawing.Point(75, 28)
        Me.txtLatitude.Name = "txtLatitude"
        Me.txtLatitude.Size = New System.Drawing.Size(61, 20)
        Me.txtLatitude.TabIndex = 1
        Me.txtLatitude.Text = "0"
        '
        'numTempSol
        '
        Me.numTempSol.Location = New System.Drawing.Point(75, 69)
        Me.numTempSol.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numTempSol.Name = "numTempSol"
        Me.numTempSol.Size = New System.Drawing.Size(48, 20)
        Me.numTempSol.TabIndex = 3
        Me.numTempSol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numTempSol.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(18, 9)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(54, 13)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Longitude"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(14, 71)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(55, 13)
        Me.Label75.TabIndex = 40
        Me.Label75.Text = "Temp. Sol"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(18, 30)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(45, 13)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "Latitude"
        '
        'txtLongitude
        '
        Me.txtLongitude.Location = New System.Drawing.Point(75, 6)
        Me.txtLongitude.Name = "txtLongitude"
        Me.txtLongitude.Size = New System.Drawing.Size(61, 20)
        Me.txtLongitude.TabIndex = 0
        Me.txtLongitude.Text = "0"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(14, 126)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(151, 13)
        Me.Label43.TabIndex = 19
        Me.Label43.Text = "Orientation global de la maison"
        '
        'numOrientationMaison
        '
        Me.numOrientationMaison.Location = New System.Drawing.Point(185, 124)
        Me.numOrientationMaison.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.numOrientationMaison.Name = "numOrientationMaison"
        Me.numOrientationMaison.Size = New System.Drawing.Size(48, 20)
        Me.numOrientationMaison.TabIndex = 4
        Me.numOrientationMaison.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.txtChauffageCout)
        Me.TabPage2.Controls.Add(Me.numChauffageNbPers)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Controls.Add(Me.Label92)
        Me.TabPage2.Controls.Add(Me.Label56)
        Me.TabPage2.Controls.Add(Me.numChauffageTempSet)
        Me.TabPage2.Controls.Add(Me.numChauffageEfficacite)
        Me.TabPage2.Controls.Add(Me.Label90)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.Label54)
        Me.TabPage2.Controls.Add(Me.txtChauffageMaxPower)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 42)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(412, 196)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Chauffage"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(333, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "$ / kWh"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(187, 118)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Coût de l'énergie"
        '
        'txtChauffageCout
        '
        Me.txtChauffageCout.Location = New System.Drawing.Point(279, 115)
        Me.txtChauffageCout.Name = "txtChauffageCout"
        Me.txtChauffageCout.Size = New System.Drawing.Size(48, 20)
        Me.txtChauffageCout.TabIndex = 4
        '
        'numChauffageNbPers
        '
        Me.numChauffageNbPers.Location = New System.Drawing.Point(19, 61)
        Me.numChauffageNbPers.Name = "numChauffageNbPers"
        Me.numChauffageNbPers.Size = New System.Drawing.Size(48, 20)
        Me.numChauffageNbPers.TabIndex = 0
        Me.numChauffageNbPers.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(70, 64)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(27, 13)
        Me.Label50.TabIndex = 61
        Me.Label50.Text = "pers"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(16, 45)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(77, 13)
        Me.Label55.TabIndex = 60
        Me.Label55.Text = "Nb d'occupant"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(328, 90)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(15, 13)
        Me.Label92.TabIndex = 59
        Me.Label92.Text = "%"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(328, 38)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(20, 13)
        Me.Label56.TabIndex = 56
        Me.Label56.Text = "¤C"
        '
        'numChauffageTempSet
        '
        Me.numChauffageTempSet.Location = New System.Drawing.Point(278, 36)
        Me.numChauffageTempSet.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numChauffageTempSet.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.numChauffageTempSet.Name = "numChauffageTempSet"
        Me.numChauffageTempSet.Size = New System.Drawing.Size(48, 20)
        Me.numChauffageTempSet.TabIndex = 1
        Me.numChauffageTempSet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numChauffageEfficacite
        '
        Me.numChauffageEfficacite.Location = New System.Drawing.Point(279, 88)
        Me.numChauffageEfficacite.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.numChauffageEfficacite.Name = "numChauffageEfficacite"
        Me.numChauffageEfficacite.Size = New System.Drawing.Size(48, 20)
        Me.numChauffageEfficacite.TabIndex = 3
        Me.numChauffageEfficacite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(222, 90)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(51, 13)
        Me.Label90.TabIndex = 57
        Me.Label90.Text = "Efficacité"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(193, 38)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(84, 13)
        Me.Label51.TabIndex = 51
        Me.Label51.Text = "Temp. démandé"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(194, 64)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(79, 13)
        Me.Label53.TabIndex = 52
        Me.Label53.Text = "Puissance Max"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(328, 64)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(24, 13)
        Me.Label54.TabIndex = 54
        Me.Label54.Text = "kW"
        '
        'txtChauffageMaxPower
        '
        Me.txtChauffageMaxPower.Location = New System.Drawing.Point(278, 61)
        Me.txtChauffageMaxPower.Name = "txtChauffageMaxPower"
        Me.txtChauffageMaxPower.Size = New System.Drawing.Size(49, 20)
        Me.txtChauffageMaxPower.TabIndex = 2
        Me.txtChauffageMaxPower.Text = "0"
        Me.txtChauffageMaxPower.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.txtClimCout)
        Me.TabPage3.Controls.Add(Me.Label81)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.numClimEfficacite)
        Me.TabPage3.Controls.Add(Me.Label87)
        Me.TabPage3.Controls.Add(Me.numClimTempSet)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.txtClimMaxPower)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 42)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(412, 196)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Climatisation"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(336, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "$ / kWh"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(190, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 13)
        Me.Label5.TabIndex = 67
        Me.Label5.Text = "Coût de l'énergie"
        '
        'txtClimCout
        '
        Me.txtClimCout.Location = New System.Drawing.Point(282, 115)
        Me.txtClimCout.Name = "txtClimCout"
        Me.txtClimCout.Size = New System.Drawing.Size(48, 20)
        Me.txtClimCout.TabIndex = 3
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(331, 91)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(15, 13)
        Me.Label81.TabIndex = 59
        Me.Label81.Text = "%"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(331, 39)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(20, 13)
        Me.Label46.TabIndex = 56
        Me.Label46.Text = "¤C"
        '
        'numClimEfficacite
        '
        Me.numClimEfficacite.Location = New System.Drawing.Point(282, 89)
        Me.numClimEfficacite.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.numClimEfficacite.Name = "numClimEfficacite"
        Me.numClimEfficacite.Size = New System.Drawing.Size(48, 20)
        Me.numClimEfficacite.TabIndex = 2
        Me.numClimEfficacite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(225, 91)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(51, 13)
        Me.Label87.TabIndex = 57
        Me.Label87.Text = "Efficacité"
        '
        'numClimTempSet
        '
        Me.numClimTempSet.Location = New System.Drawing.Point(282, 37)
        Me.numClimTempSet.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numClimTempSet.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.numClimTempSet.Name = "numClimTempSet"
        Me.numClimTempSet.Size = New System.Drawing.Size(48, 20)
        Me.numClimTempSet.TabIndex = 0
        Me.numClimTempSet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(195, 39)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(84, 13)
        Me.Label52.TabIndex = 51
        Me.Label52.Text = "Temp. démandé"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(197, 66)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(79, 13)
        Me.Label57.TabIndex = 52
        Me.Label57.Text = "Puissance Max"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(331, 66)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(24, 13)
        Me.Label58.TabIndex = 54
        Me.Label58.Text = "kW"
        '
        'txtClimMaxPower
        '
        Me.txtClimMaxPower.Location = New System.Drawing.Point(281, 63)
        Me.txtClimMaxPower.Name = "txtClimMaxPower"
        Me.txtClimMaxPower.Size = New System.Drawing.Size(49, 20)
        Me.txtClimMaxPower.TabIndex = 1
        Me.txtClimMaxPower.Text = "0"
        Me.txtClimMaxPower.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.TabPage5.ImageIndex = 3
        Me.TabPage5.Location = New System.Drawing.Point(4, 42)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(412, 196)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Renouvellement d'air"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtFuites)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(209, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(189, 184)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Fuites naturelles"
        '
        'txtFuites
        '
        Me.txtFuites.Location = New System.Drawing.Point(66, 53)
        Me.txtFuites.Name = "txtFuites"
        Me.txtFuites.Size = New System.Drawing.Size(49, 20)
        Me.txtFuites.TabIndex = 2
        Me.txtFuites.Text = "0"
        Me.txtFuites.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(51, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "Débit simulé"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(117, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "m³/h"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtEchangeurDebit)
        Me.GroupBox1.Controls.Add(Me.Label79)
        Me.GroupBox1.Controls.Add(Me.Label84)
        Me.GroupBox1.Controls.Add(Me.numEchangeEfficacite)
        Me.GroupBox1.Controls.Add(Me.Label85)
        Me.GroupBox1.Controls.Add(Me.Label80)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 184)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Échangeur mécanique"
        '
        'txtEchangeurDebit
        '
        Me.txtEchangeurDebit.Location = New System.Drawing.Point(66, 53)
        Me.txtEchangeurDebit.Name = "txtEchangeurDebit"
        Me.txtEchangeurDebit.Size = New System.Drawing.Size(49, 20)
        Me.txtEchangeurDebit.TabIndex = 0
        Me.txtEchangeurDebit.Text = "0"
        Me.txtEchangeurDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(120, 126)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(15, 13)
        Me.Label79.TabIndex = 53
        Me.Label79.Text = "%"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(73, 37)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(32, 13)
        Me.Label84.TabIndex = 48
        Me.Label84.Text = "Débit"
        '
        'numEchangeEfficacite
        '
        Me.numEchangeEfficacite.Location = New System.Drawing.Point(66, 124)
        Me.numEchangeEfficacite.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numEchangeEfficacite.Name = "numEchangeEfficacite"
        Me.numEchangeEfficacite.Size = New System.Drawing.Size(48, 20)
        Me.numEchangeEfficacite.TabIndex = 1
        Me.numEchangeEfficacite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(117, 56)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(29, 13)
        Me.Label85.TabIndex = 50
        Me.Label85.Text = "m³/h"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(2, 108)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(192, 13)
        Me.Label80.TabIndex = 51
        Me.Label80.Text = "Efficacité de la récupération de chaleur"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label44)
        Me.TabPage6.Controls.Add(Me.Label48)
        Me.TabPage6.Controls.Add(Me.txtVolumeInterieur)
        Me.TabPage6.Controls.Add(Me.Label45)
        Me.TabPage6.Controls.Add(Me.txtVolumeBeton)
        Me.TabPage6.Controls.Add(Me.Label70)
        Me.TabPage6.Controls.Add(Me.Label86)
        Me.TabPage6.Controls.Add(Me.txtVolumeEau)
        Me.TabPage6.Controls.Add(Me.Label83)
        Me.TabPage6.ImageIndex = 4
        Me.TabPage6.Location = New System.Drawing.Point(4, 42)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(412, 196)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Masse Thermique"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(116, 37)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(104, 13)
        Me.Label44.TabIndex = 55
        Me.Label44.Text = "Volume d'air intérieur"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(280, 33)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(18, 13)
        Me.Label48.TabIndex = 57
        Me.Label48.Text = "m³"
        '
        'txtVolumeInterieur
        '
        Me.txtVolumeInterieur.Location = New System.Drawing.Point(226, 34)
        Me.txtVolumeInterieur.Name = "txtVolumeInterieur"
        Me.txtVolumeInterieur.Size = New System.Drawing.Size(49, 20)
        Me.txtVolumeInterieur.TabIndex = 0
        Me.txtVolumeInterieur.Text = "0"
        Me.txtVolumeInterieur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(149, 77)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(71, 13)
        Me.Label45.TabIndex = 52
        Me.Label45.Text = "Volume d'eau"
        '
        'txtVolumeBeton
        '
        Me.txtVolumeBeton.Location = New System.Drawing.Point(226, 113)
        Me.txtVolumeBeton.Name = "txtVolumeBeton"
        Me.txtVolumeBeton.Size = New System.Drawing.Size(49, 20)
        Me.txtVolumeBeton.TabIndex = 2
        Me.txtVolumeBeton.Text = "0"
        Me.txtVolumeBeton.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(280, 76)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(32, 13)
        Me.Label70.TabIndex = 54
        Me.Label70.Text = "Litres"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(280, 116)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(18, 13)
        Me.Label86.TabIndex = 51
        Me.Label86.Text = "m³"
        '
        'txtVolumeEau
        '
        Me.txtVolumeEau.Location = New System.Drawing.Point(226, 74)
        Me.txtVolumeEau.Name = "txtVolumeEau"
        Me.txtVolumeEau.Size = New System.Drawing.Size(49, 20)
        Me.txtVolumeEau.TabIndex = 1
        Me.txtVolumeEau.Text = "0"
        Me.txtVolumeEau.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(133, 116)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(87, 13)
        Me.Label83.TabIndex = 49
        Me.Label83.Text = "Volume de béton"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "home.png")
        Me.ImageList1.Images.SetKeyName(1, "fire v2.png")
        Me.ImageList1.Images.SetKeyName(2, "Thermometer_Snowflake.png")
        Me.ImageList1.Images.SetKeyName(3, "Wind_Flag_Storm.png")
        Me.ImageList1.Images.SetKeyName(4, "Mur1.bmp")
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(270, 254)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Annuler"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(87, 254)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "Enregistrer"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(239, 94)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(90, 82)
        Me.PictureBox4.TabIndex = 21
        Me.PictureBox4.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(7, 87)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(139, 48)
        Me.TextBox1.TabIndex = 65
        Me.TextBox1.Text = "Chaque personne dégage " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "environ 100W de chaleur " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "qui contribue au " & _
            "chauffage"
        '
        'OptionsForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(433, 289)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Paramètres du projet en cours"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.numTempSol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOrientationMaison, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.numChauffageNbPers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numChauffageTempSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numChauffageEfficacite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.numClimEfficacite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numClimTempSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numEchangeEfficacite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents txtLatitude As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents numTempSol As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtLongitude As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents numOrientationMaison As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents numChauffageTempSet As System.Windows.Forms.NumericUpDown
    Friend WithEvents numChauffageEfficacite As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtChauffageMaxPower As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents numClimEfficacite As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents numClimTempSet As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtClimMaxPower As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents numEchangeEfficacite As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents txtEchangeurDebit As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents numChauffageNbPers As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtVolumeInterieur As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtVolumeBeton As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents txtVolumeEau As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtChauffageCout As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtClimCout As System.Windows.Forms.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFuites As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
End Class
