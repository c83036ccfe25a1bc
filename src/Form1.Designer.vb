Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.gbSurfaces = New System.Windows.Forms.GroupBox()
        Me.lbLegendeEnergie = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.gbTotal = New System.Windows.Forms.GroupBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtTotalClimArgent = New System.Windows.Forms.TextBox()
        Me.txtTotalChauffageArgent = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txtTotalClimkWh = New System.Windows.Forms.TextBox()
        Me.txtTotalChauffagekWh = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtTotalGainSolaire = New System.Windows.Forms.TextBox()
        Me.txtTotalPerteRadiative = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtTotalPerteConduction = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnMore = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtRSI = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.gbSurfaceDetails = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.gbFenetre = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbEmissivite = New System.Windows.Forms.Label()
        Me.tbEmissivite = New System.Windows.Forms.TrackBar()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txtGrandeurVertical = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbAuventTransparence = New System.Windows.Forms.Label()
        Me.tbAuventTransparence = New System.Windows.Forms.TrackBar()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtAuventProfondeur = New System.Windows.Forms.TextBox()
        Me.txtAuventHauteur = New System.Windows.Forms.TextBox()
        Me.lbTransparence = New System.Windows.Forms.Label()
        Me.tbTransparence = New System.Windows.Forms.TrackBar()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.cbType = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.numDifTempInt = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNomt = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtSuperficie = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numInclinaison = New System.Windows.Forms.NumericUpDown()
        Me.numOrientation = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.gbSimulation = New System.Windows.Forms.GroupBox()
        Me.lbMomentSimule = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnDepart = New System.Windows.Forms.Button()
        Me.pbDuree = New System.Windows.Forms.ProgressBar()
        Me.lbDuree = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.btnArret = New System.Windows.Forms.Button()
        Me.tcSimulation = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lbSimSoleilEnsoleillement = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.tbSimSoleilEnsoleillement = New System.Windows.Forms.TrackBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.numHF_TempExt = New System.Windows.Forms.NumericUpDown()
        Me.dtHF_Moment = New System.Windows.Forms.DateTimePicker()
        Me.txtCS_Azimut = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtCS_Altitude = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtCS_Rayonnement = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lbSimSoleilEnsoleillementB = New System.Windows.Forms.Label()
        Me.tbSimSoleilEnsoleillementB = New System.Windows.Forms.TrackBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.numJ_TempExtMax = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.numJ_TempExtMin = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.dtJ_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dtA_DateFin = New System.Windows.Forms.DateTimePicker()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.dtA_DateDebut = New System.Windows.Forms.DateTimePicker()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtA_DonneesMeteo = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btnParcourir = New System.Windows.Forms.Button()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.EnregistrersousToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutilsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.gbLegende = New System.Windows.Forms.GroupBox()
        Me.pLegendTemp = New System.Windows.Forms.Panel()
        Me.Legende6 = New System.Windows.Forms.Label()
        Me.LegendeTempExtUnit = New System.Windows.Forms.Label()
        Me.LegendeTempIntUnit = New System.Windows.Forms.Label()
        Me.Legende7 = New System.Windows.Forms.Label()
        Me.LegendeX = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Legende3 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Legende2 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Legende5 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Legende1 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Legende4 = New System.Windows.Forms.Label()
        Me.NouveauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnregistrerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AperçuavantimpressionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÀProposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NouveauToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.EnregistrerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnregistrersousToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImprimerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AperçuavantimpressionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutilsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÀproposdeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbSurfaces.SuspendLayout()
        Me.gbTotal.SuspendLayout()
        Me.gbSurfaceDetails.SuspendLayout()
        Me.gbFenetre.SuspendLayout()
        CType(Me.tbEmissivite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbAuventTransparence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbTransparence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDifTempInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInclinaison, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOrientation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSimulation.SuspendLayout()
        Me.tcSimulation.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.tbSimSoleilEnsoleillement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHF_TempExt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.tbSimSoleilEnsoleillementB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numJ_TempExtMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numJ_TempExtMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.gbLegende.SuspendLayout()
        Me.pLegendTemp.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbSurfaces
        '
        Me.gbSurfaces.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbSurfaces.Controls.Add(Me.lbLegendeEnergie)
        Me.gbSurfaces.Controls.Add(Me.btnDelete)
        Me.gbSurfaces.Controls.Add(Me.ListView1)
        Me.gbSurfaces.Controls.Add(Me.gbTotal)
        Me.gbSurfaces.Controls.Add(Me.btnAdd)
        Me.gbSurfaces.Location = New System.Drawing.Point(636, 27)
        Me.gbSurfaces.Name = "gbSurfaces"
        Me.gbSurfaces.Size = New System.Drawing.Size(324, 437)
        Me.gbSurfaces.TabIndex = 6
        Me.gbSurfaces.TabStop = False
        Me.gbSurfaces.Text = "Surfaces"
        '
        'lbLegendeEnergie
        '
        Me.lbLegendeEnergie.AutoSize = True
        Me.lbLegendeEnergie.Location = New System.Drawing.Point(167, 18)
        Me.lbLegendeEnergie.Name = "lbLegendeEnergie"
        Me.lbLegendeEnergie.Size = New System.Drawing.Size(78, 13)
        Me.lbLegendeEnergie.TabIndex = 48
        Me.lbLegendeEnergie.Text = "Énergie en Wh"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.White
        Me.btnDelete.FlatAppearance.BorderSize = 0
        Me.btnDelete.Image = My.Resources.Resources.DeleteIcon
        Me.btnDelete.Location = New System.Drawing.Point(108, 15)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(33, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "X"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'ListView1
        '
        Me.ListView1.AllowColumnReorder = True
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.LabelEdit = True
        Me.ListView1.LabelWrap = False
        Me.ListView1.Location = New System.Drawing.Point(5, 39)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowGroups = False
        Me.ListView1.Size = New System.Drawing.Size(314, 256)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Surface"
        Me.ColumnHeader1.Width = 154
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "P. Conduction"
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "P. Radiative"
        Me.ColumnHeader3.Width = 50
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "G. Solaire"
        Me.ColumnHeader4.Width = 50
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Mur1.bmp")
        Me.ImageList1.Images.SetKeyName(1, "MurCave.bmp")
        Me.ImageList1.Images.SetKeyName(2, "fenetre.bmp")
        Me.ImageList1.Images.SetKeyName(3, "puitPetit.bmp")
        Me.ImageList1.Images.SetKeyName(4, "plafond.bmp")
        Me.ImageList1.Images.SetKeyName(5, "DalleSurVide.bmp")
        Me.ImageList1.Images.SetKeyName(6, "DalleSurSol.bmp")
        Me.ImageList1.Images.SetKeyName(7, "porte.bmp")
        '
        'gbTotal
        '
        Me.gbTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbTotal.Controls.Add(Me.Label68)
        Me.gbTotal.Controls.Add(Me.Label69)
        Me.gbTotal.Controls.Add(Me.txtTotalClimArgent)
        Me.gbTotal.Controls.Add(Me.txtTotalChauffageArgent)
        Me.gbTotal.Controls.Add(Me.Label66)
        Me.gbTotal.Controls.Add(Me.Label67)
        Me.gbTotal.Controls.Add(Me.txtTotalClimkWh)
        Me.gbTotal.Controls.Add(Me.txtTotalChauffagekWh)
        Me.gbTotal.Controls.Add(Me.Label65)
        Me.gbTotal.Controls.Add(Me.Label64)
        Me.gbTotal.Controls.Add(Me.Label49)
        Me.gbTotal.Controls.Add(Me.Label59)
        Me.gbTotal.Controls.Add(Me.Label60)
        Me.gbTotal.Controls.Add(Me.txtTotalGainSolaire)
        Me.gbTotal.Controls.Add(Me.txtTotalPerteRadiative)
        Me.gbTotal.Controls.Add(Me.Label61)
        Me.gbTotal.Controls.Add(Me.Label62)
        Me.gbTotal.Controls.Add(Me.txtTotalPerteConduction)
        Me.gbTotal.Controls.Add(Me.Label63)
        Me.gbTotal.Location = New System.Drawing.Point(5, 301)
        Me.gbTotal.Name = "gbTotal"
        Me.gbTotal.Size = New System.Drawing.Size(309, 134)
        Me.gbTotal.TabIndex = 20
        Me.gbTotal.TabStop = False
        Me.gbTotal.Text = "Total"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(245, 111)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(13, 13)
        Me.Label68.TabIndex = 35
        Me.Label68.Text = "$"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(245, 88)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(13, 13)
        Me.Label69.TabIndex = 34
        Me.Label69.Text = "$"
        '
        'txtTotalClimArgent
        '
        Me.txtTotalClimArgent.Location = New System.Drawing.Point(198, 108)
        Me.txtTotalClimArgent.Name = "txtTotalClimArgent"
        Me.txtTotalClimArgent.ReadOnly = True
        Me.txtTotalClimArgent.Size = New System.Drawing.Size(48, 20)
        Me.txtTotalClimArgent.TabIndex = 10
        Me.txtTotalClimArgent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalChauffageArgent
        '
        Me.txtTotalChauffageArgent.Location = New System.Drawing.Point(198, 85)
        Me.txtTotalChauffageArgent.Name = "txtTotalChauffageArgent"
        Me.txtTotalChauffageArgent.ReadOnly = True
        Me.txtTotalChauffageArgent.Size = New System.Drawing.Size(48, 20)
        Me.txtTotalChauffageArgent.TabIndex = 8
        Me.txtTotalChauffageArgent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(162, 111)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(30, 13)
        Me.Label66.TabIndex = 31
        Me.Label66.Text = "kWh"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(162, 88)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(30, 13)
        Me.Label67.TabIndex = 30
        Me.Label67.Text = "kWh"
        '
        'txtTotalClimkWh
        '
        Me.txtTotalClimkWh.Location = New System.Drawing.Point(103, 108)
        Me.txtTotalClimkWh.Name = "txtTotalClimkWh"
        Me.txtTotalClimkWh.ReadOnly = True
        Me.txtTotalClimkWh.Size = New System.Drawing.Size(53, 20)
        Me.txtTotalClimkWh.TabIndex = 9
        Me.txtTotalClimkWh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalChauffagekWh
        '
        Me.txtTotalChauffagekWh.Location = New System.Drawing.Point(103, 85)
        Me.txtTotalChauffagekWh.Name = "txtTotalChauffagekWh"
        Me.txtTotalChauffagekWh.ReadOnly = True
        Me.txtTotalChauffagekWh.Size = New System.Drawing.Size(53, 20)
        Me.txtTotalChauffagekWh.TabIndex = 7
        Me.txtTotalChauffagekWh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(32, 111)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(65, 13)
        Me.Label65.TabIndex = 27
        Me.Label65.Text = "Climatisation"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(41, 88)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(56, 13)
        Me.Label64.TabIndex = 26
        Me.Label64.Text = "Chauffage"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(181, 57)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(30, 13)
        Me.Label49.TabIndex = 25
        Me.Label49.Text = "kWh"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(181, 34)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(30, 13)
        Me.Label59.TabIndex = 24
        Me.Label59.Text = "kWh"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(181, 12)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(30, 13)
        Me.Label60.TabIndex = 23
        Me.Label60.Text = "kWh"
        '
        'txtTotalGainSolaire
        '
        Me.txtTotalGainSolaire.Location = New System.Drawing.Point(122, 54)
        Me.txtTotalGainSolaire.Name = "txtTotalGainSolaire"
        Me.txtTotalGainSolaire.ReadOnly = True
        Me.txtTotalGainSolaire.Size = New System.Drawing.Size(53, 20)
        Me.txtTotalGainSolaire.TabIndex = 6
        Me.txtTotalGainSolaire.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalPerteRadiative
        '
        Me.txtTotalPerteRadiative.Location = New System.Drawing.Point(122, 31)
        Me.txtTotalPerteRadiative.Name = "txtTotalPerteRadiative"
        Me.txtTotalPerteRadiative.ReadOnly = True
        Me.txtTotalPerteRadiative.Size = New System.Drawing.Size(53, 20)
        Me.txtTotalPerteRadiative.TabIndex = 5
        Me.txtTotalPerteRadiative.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(52, 57)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(64, 13)
        Me.Label61.TabIndex = 20
        Me.Label61.Text = "Gain Solaire"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(36, 34)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(80, 13)
        Me.Label62.TabIndex = 19
        Me.Label62.Text = "Perte Radiative"
        '
        'txtTotalPerteConduction
        '
        Me.txtTotalPerteConduction.Location = New System.Drawing.Point(122, 9)
        Me.txtTotalPerteConduction.MaxLength = 7
        Me.txtTotalPerteConduction.Name = "txtTotalPerteConduction"
        Me.txtTotalPerteConduction.ReadOnly = True
        Me.txtTotalPerteConduction.Size = New System.Drawing.Size(53, 20)
        Me.txtTotalPerteConduction.TabIndex = 4
        Me.txtTotalPerteConduction.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(27, 12)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(89, 13)
        Me.Label63.TabIndex = 17
        Me.Label63.Text = "Perte Conduction"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(25, 15)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(77, 23)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnMore
        '
        Me.btnMore.BackColor = System.Drawing.SystemColors.Control
        Me.btnMore.ImageKey = "(aucun)"
        Me.btnMore.Location = New System.Drawing.Point(297, 11)
        Me.btnMore.Name = "btnMore"
        Me.btnMore.Size = New System.Drawing.Size(31, 25)
        Me.btnMore.TabIndex = 32
        Me.btnMore.Text = ">>"
        Me.btnMore.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(269, 116)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "W/m² K"
        '
        'txtRSI
        '
        Me.txtRSI.AllowDrop = True
        Me.txtRSI.Location = New System.Drawing.Point(215, 113)
        Me.txtRSI.Name = "txtRSI"
        Me.txtRSI.Size = New System.Drawing.Size(47, 20)
        Me.txtRSI.TabIndex = 2
        Me.txtRSI.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(198, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 13)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Cond. Therm. (U)"
        '
        'gbSurfaceDetails
        '
        Me.gbSurfaceDetails.Controls.Add(Me.Button2)
        Me.gbSurfaceDetails.Controls.Add(Me.gbFenetre)
        Me.gbSurfaceDetails.Controls.Add(Me.btnMore)
        Me.gbSurfaceDetails.Controls.Add(Me.Label72)
        Me.gbSurfaceDetails.Controls.Add(Me.cbType)
        Me.gbSurfaceDetails.Controls.Add(Me.Label71)
        Me.gbSurfaceDetails.Controls.Add(Me.Label9)
        Me.gbSurfaceDetails.Controls.Add(Me.numDifTempInt)
        Me.gbSurfaceDetails.Controls.Add(Me.txtRSI)
        Me.gbSurfaceDetails.Controls.Add(Me.Label8)
        Me.gbSurfaceDetails.Controls.Add(Me.Label1)
        Me.gbSurfaceDetails.Controls.Add(Me.txtNomt)
        Me.gbSurfaceDetails.Controls.Add(Me.Label23)
        Me.gbSurfaceDetails.Controls.Add(Me.Label18)
        Me.gbSurfaceDetails.Controls.Add(Me.txtSuperficie)
        Me.gbSurfaceDetails.Controls.Add(Me.PictureBox2)
        Me.gbSurfaceDetails.Controls.Add(Me.PictureBox1)
        Me.gbSurfaceDetails.Controls.Add(Me.Label12)
        Me.gbSurfaceDetails.Controls.Add(Me.numInclinaison)
        Me.gbSurfaceDetails.Controls.Add(Me.numOrientation)
        Me.gbSurfaceDetails.Controls.Add(Me.Label11)
        Me.gbSurfaceDetails.Controls.Add(Me.Label10)
        Me.gbSurfaceDetails.Location = New System.Drawing.Point(301, 27)
        Me.gbSurfaceDetails.Name = "gbSurfaceDetails"
        Me.gbSurfaceDetails.Size = New System.Drawing.Size(334, 522)
        Me.gbSurfaceDetails.TabIndex = 7
        Me.gbSurfaceDetails.TabStop = False
        Me.gbSurfaceDetails.Text = "Détails"
        Me.gbSurfaceDetails.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(161, 111)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(36, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "?"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'gbFenetre
        '
        Me.gbFenetre.Controls.Add(Me.Button1)
        Me.gbFenetre.Controls.Add(Me.Label13)
        Me.gbFenetre.Controls.Add(Me.lbEmissivite)
        Me.gbFenetre.Controls.Add(Me.tbEmissivite)
        Me.gbFenetre.Controls.Add(Me.Label47)
        Me.gbFenetre.Controls.Add(Me.Label78)
        Me.gbFenetre.Controls.Add(Me.Label73)
        Me.gbFenetre.Controls.Add(Me.txtGrandeurVertical)
        Me.gbFenetre.Controls.Add(Me.Label82)
        Me.gbFenetre.Controls.Add(Me.Label20)
        Me.gbFenetre.Controls.Add(Me.Label19)
        Me.gbFenetre.Controls.Add(Me.lbAuventTransparence)
        Me.gbFenetre.Controls.Add(Me.tbAuventTransparence)
        Me.gbFenetre.Controls.Add(Me.Label22)
        Me.gbFenetre.Controls.Add(Me.txtAuventProfondeur)
        Me.gbFenetre.Controls.Add(Me.txtAuventHauteur)
        Me.gbFenetre.Controls.Add(Me.lbTransparence)
        Me.gbFenetre.Controls.Add(Me.tbTransparence)
        Me.gbFenetre.Controls.Add(Me.PictureBox3)
        Me.gbFenetre.Controls.Add(Me.Label17)
        Me.gbFenetre.Controls.Add(Me.Label16)
        Me.gbFenetre.Controls.Add(Me.Label15)
        Me.gbFenetre.Controls.Add(Me.Label14)
        Me.gbFenetre.Location = New System.Drawing.Point(6, 269)
        Me.gbFenetre.Name = "gbFenetre"
        Me.gbFenetre.Size = New System.Drawing.Size(328, 248)
        Me.gbFenetre.TabIndex = 49
        Me.gbFenetre.TabStop = False
        Me.gbFenetre.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(15, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(65, 53)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Quelles valeurs choisir ?"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 40.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(65, 13)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 61)
        Me.Label13.TabIndex = 57
        Me.Label13.Text = "{"
        '
        'lbEmissivite
        '
        Me.lbEmissivite.Location = New System.Drawing.Point(259, 78)
        Me.lbEmissivite.Name = "lbEmissivite"
        Me.lbEmissivite.Size = New System.Drawing.Size(42, 14)
        Me.lbEmissivite.TabIndex = 55
        Me.lbEmissivite.Text = "0%"
        Me.lbEmissivite.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbEmissivite
        '
        Me.tbEmissivite.LargeChange = 25
        Me.tbEmissivite.Location = New System.Drawing.Point(221, 49)
        Me.tbEmissivite.Maximum = 100
        Me.tbEmissivite.Name = "tbEmissivite"
        Me.tbEmissivite.Size = New System.Drawing.Size(104, 45)
        Me.tbEmissivite.SmallChange = 10
        Me.tbEmissivite.TabIndex = 8
        Me.tbEmissivite.TickFrequency = 10
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(156, 57)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(53, 13)
        Me.Label47.TabIndex = 53
        Me.Label47.Text = "Émissivité"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(279, 120)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(15, 13)
        Me.Label78.TabIndex = 52
        Me.Label78.Text = "m"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(152, 214)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(60, 13)
        Me.Label73.TabIndex = 47
        Me.Label73.Text = "de l'Auvent"
        '
        'txtGrandeurVertical
        '
        Me.txtGrandeurVertical.Location = New System.Drawing.Point(224, 116)
        Me.txtGrandeurVertical.Name = "txtGrandeurVertical"
        Me.txtGrandeurVertical.Size = New System.Drawing.Size(49, 20)
        Me.txtGrandeurVertical.TabIndex = 10
        Me.txtGrandeurVertical.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(156, 100)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(156, 13)
        Me.Label82.TabIndex = 50
        Me.Label82.Text = "Grandeur verticale de la fenêtre"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(279, 177)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(15, 13)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "m"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(279, 151)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 13)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "m"
        '
        'lbAuventTransparence
        '
        Me.lbAuventTransparence.Location = New System.Drawing.Point(262, 227)
        Me.lbAuventTransparence.Name = "lbAuventTransparence"
        Me.lbAuventTransparence.Size = New System.Drawing.Size(42, 14)
        Me.lbAuventTransparence.TabIndex = 43
        Me.lbAuventTransparence.Text = "0%"
        Me.lbAuventTransparence.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbAuventTransparence
        '
        Me.tbAuventTransparence.LargeChange = 25
        Me.tbAuventTransparence.Location = New System.Drawing.Point(224, 198)
        Me.tbAuventTransparence.Maximum = 100
        Me.tbAuventTransparence.Name = "tbAuventTransparence"
        Me.tbAuventTransparence.Size = New System.Drawing.Size(98, 45)
        Me.tbAuventTransparence.SmallChange = 10
        Me.tbAuventTransparence.TabIndex = 13
        Me.tbAuventTransparence.TickFrequency = 10
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(149, 201)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 13)
        Me.Label22.TabIndex = 41
        Me.Label22.Text = "Transparence"
        '
        'txtAuventProfondeur
        '
        Me.txtAuventProfondeur.Location = New System.Drawing.Point(224, 174)
        Me.txtAuventProfondeur.Name = "txtAuventProfondeur"
        Me.txtAuventProfondeur.Size = New System.Drawing.Size(49, 20)
        Me.txtAuventProfondeur.TabIndex = 12
        Me.txtAuventProfondeur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAuventHauteur
        '
        Me.txtAuventHauteur.Location = New System.Drawing.Point(224, 148)
        Me.txtAuventHauteur.Name = "txtAuventHauteur"
        Me.txtAuventHauteur.Size = New System.Drawing.Size(49, 20)
        Me.txtAuventHauteur.TabIndex = 11
        Me.txtAuventHauteur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbTransparence
        '
        Me.lbTransparence.Location = New System.Drawing.Point(259, 35)
        Me.lbTransparence.Name = "lbTransparence"
        Me.lbTransparence.Size = New System.Drawing.Size(42, 14)
        Me.lbTransparence.TabIndex = 38
        Me.lbTransparence.Text = "0%"
        Me.lbTransparence.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbTransparence
        '
        Me.tbTransparence.LargeChange = 25
        Me.tbTransparence.Location = New System.Drawing.Point(221, 6)
        Me.tbTransparence.Maximum = 100
        Me.tbTransparence.Name = "tbTransparence"
        Me.tbTransparence.Size = New System.Drawing.Size(104, 45)
        Me.tbTransparence.SmallChange = 10
        Me.tbTransparence.TabIndex = 7
        Me.tbTransparence.TickFrequency = 10
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(3, 83)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(144, 156)
        Me.PictureBox3.TabIndex = 36
        Me.PictureBox3.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(164, 177)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 13)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "Profondeur"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(164, 151)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Hauteur"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(165, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 13)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "Auvent :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(121, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(102, 13)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "Facteur Solaire (Sw)"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(169, 42)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(84, 13)
        Me.Label72.TabIndex = 48
        Me.Label72.Text = "Type de surface"
        '
        'cbType
        '
        Me.cbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbType.FormattingEnabled = True
        Me.cbType.Items.AddRange(New Object() {"Mur extérieur", "Mur Sous-Sol", "Fenêtre", "Puit Lumière", "Plafond", "Plancher Vide Sanitaire", "Plancher sur Sol", "Porte"})
        Me.cbType.Location = New System.Drawing.Point(141, 57)
        Me.cbType.Name = "cbType"
        Me.cbType.Size = New System.Drawing.Size(146, 21)
        Me.cbType.TabIndex = 0
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(268, 245)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(20, 13)
        Me.Label71.TabIndex = 46
        Me.Label71.Text = "¤C"
        '
        'numDifTempInt
        '
        Me.numDifTempInt.Location = New System.Drawing.Point(214, 243)
        Me.numDifTempInt.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numDifTempInt.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.numDifTempInt.Name = "numDifTempInt"
        Me.numDifTempInt.Size = New System.Drawing.Size(48, 20)
        Me.numDifTempInt.TabIndex = 4
        Me.numDifTempInt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(109, 245)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Diff. Temp. intérieur"
        '
        'txtNomt
        '
        Me.txtNomt.Location = New System.Drawing.Point(51, 12)
        Me.txtNomt.Name = "txtNomt"
        Me.txtNomt.ReadOnly = True
        Me.txtNomt.Size = New System.Drawing.Size(236, 20)
        Me.txtNomt.TabIndex = 33
        Me.txtNomt.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 13)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "Nom"
        Me.Label23.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(268, 175)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(18, 13)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "m²"
        '
        'txtSuperficie
        '
        Me.txtSuperficie.Location = New System.Drawing.Point(213, 171)
        Me.txtSuperficie.Name = "txtSuperficie"
        Me.txtSuperficie.Size = New System.Drawing.Size(49, 20)
        Me.txtSuperficie.TabIndex = 3
        Me.txtSuperficie.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(13, 56)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(90, 82)
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(35, 190)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(51, 51)
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(212, 155)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Superficie"
        '
        'numInclinaison
        '
        Me.numInclinaison.Location = New System.Drawing.Point(35, 243)
        Me.numInclinaison.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.numInclinaison.Name = "numInclinaison"
        Me.numInclinaison.Size = New System.Drawing.Size(54, 20)
        Me.numInclinaison.TabIndex = 6
        Me.numInclinaison.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numOrientation
        '
        Me.numOrientation.BackColor = System.Drawing.Color.White
        Me.numOrientation.Location = New System.Drawing.Point(35, 140)
        Me.numOrientation.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.numOrientation.Name = "numOrientation"
        Me.numOrientation.Size = New System.Drawing.Size(54, 20)
        Me.numOrientation.TabIndex = 5
        Me.numOrientation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(32, 174)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Inclinaison"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(29, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Orientation"
        '
        'gbSimulation
        '
        Me.gbSimulation.Controls.Add(Me.lbMomentSimule)
        Me.gbSimulation.Controls.Add(Me.Label2)
        Me.gbSimulation.Controls.Add(Me.btnDepart)
        Me.gbSimulation.Controls.Add(Me.pbDuree)
        Me.gbSimulation.Controls.Add(Me.lbDuree)
        Me.gbSimulation.Controls.Add(Me.Label77)
        Me.gbSimulation.Controls.Add(Me.btnArret)
        Me.gbSimulation.Controls.Add(Me.tcSimulation)
        Me.gbSimulation.Location = New System.Drawing.Point(0, 467)
        Me.gbSimulation.Name = "gbSimulation"
        Me.gbSimulation.Size = New System.Drawing.Size(497, 187)
        Me.gbSimulation.TabIndex = 8
        Me.gbSimulation.TabStop = False
        Me.gbSimulation.Text = "Simulation"
        '
        'lbMomentSimule
        '
        Me.lbMomentSimule.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbMomentSimule.Location = New System.Drawing.Point(293, 35)
        Me.lbMomentSimule.Name = "lbMomentSimule"
        Me.lbMomentSimule.Size = New System.Drawing.Size(197, 20)
        Me.lbMomentSimule.TabIndex = 48
        Me.lbMomentSimule.Text = "0j 00:00:00"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(289, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Temps écoulé"
        '
        'btnDepart
        '
        Me.btnDepart.Location = New System.Drawing.Point(307, 100)
        Me.btnDepart.Name = "btnDepart"
        Me.btnDepart.Size = New System.Drawing.Size(75, 23)
        Me.btnDepart.TabIndex = 0
        Me.btnDepart.Text = "Départ"
        Me.btnDepart.UseVisualStyleBackColor = True
        '
        'pbDuree
        '
        Me.pbDuree.Location = New System.Drawing.Point(293, 76)
        Me.pbDuree.Name = "pbDuree"
        Me.pbDuree.Size = New System.Drawing.Size(198, 10)
        Me.pbDuree.TabIndex = 41
        '
        'lbDuree
        '
        Me.lbDuree.AutoEllipsis = True
        Me.lbDuree.Location = New System.Drawing.Point(366, 60)
        Me.lbDuree.Name = "lbDuree"
        Me.lbDuree.Size = New System.Drawing.Size(124, 13)
        Me.lbDuree.TabIndex = 6
        Me.lbDuree.Text = "0j 00:00:00"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(307, 13)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(77, 13)
        Me.Label77.TabIndex = 5
        Me.Label77.Text = "Moment simulé"
        '
        'btnArret
        '
        Me.btnArret.Location = New System.Drawing.Point(399, 100)
        Me.btnArret.Name = "btnArret"
        Me.btnArret.Size = New System.Drawing.Size(75, 23)
        Me.btnArret.TabIndex = 1
        Me.btnArret.Text = "Arrêt"
        Me.btnArret.UseVisualStyleBackColor = True
        '
        'tcSimulation
        '
        Me.tcSimulation.Controls.Add(Me.TabPage1)
        Me.tcSimulation.Controls.Add(Me.TabPage2)
        Me.tcSimulation.Controls.Add(Me.TabPage3)
        Me.tcSimulation.Location = New System.Drawing.Point(6, 16)
        Me.tcSimulation.Name = "tcSimulation"
        Me.tcSimulation.SelectedIndex = 0
        Me.tcSimulation.Size = New System.Drawing.Size(281, 165)
        Me.tcSimulation.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.lbSimSoleilEnsoleillement)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.tbSimSoleilEnsoleillement)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.numHF_TempExt)
        Me.TabPage1.Controls.Add(Me.dtHF_Moment)
        Me.TabPage1.Controls.Add(Me.txtCS_Azimut)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.txtCS_Altitude)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.txtCS_Rayonnement)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(273, 139)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Heure Fixe"
        '
        'lbSimSoleilEnsoleillement
        '
        Me.lbSimSoleilEnsoleillement.Location = New System.Drawing.Point(197, 122)
        Me.lbSimSoleilEnsoleillement.Name = "lbSimSoleilEnsoleillement"
        Me.lbSimSoleilEnsoleillement.Size = New System.Drawing.Size(42, 14)
        Me.lbSimSoleilEnsoleillement.TabIndex = 33
        Me.lbSimSoleilEnsoleillement.Text = "0%"
        Me.lbSimSoleilEnsoleillement.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(19, 67)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(79, 13)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "Position Solaire"
        '
        'tbSimSoleilEnsoleillement
        '
        Me.tbSimSoleilEnsoleillement.LargeChange = 25
        Me.tbSimSoleilEnsoleillement.Location = New System.Drawing.Point(166, 91)
        Me.tbSimSoleilEnsoleillement.Maximum = 100
        Me.tbSimSoleilEnsoleillement.Name = "tbSimSoleilEnsoleillement"
        Me.tbSimSoleilEnsoleillement.Size = New System.Drawing.Size(104, 45)
        Me.tbSimSoleilEnsoleillement.SmallChange = 10
        Me.tbSimSoleilEnsoleillement.TabIndex = 2
        Me.tbSimSoleilEnsoleillement.TickFrequency = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(95, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "¤"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(176, 75)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(74, 13)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Ensoleillement"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(233, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "W/m²"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(112, 34)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(20, 13)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "¤C"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(95, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "¤"
        '
        'numHF_TempExt
        '
        Me.numHF_TempExt.Location = New System.Drawing.Point(58, 32)
        Me.numHF_TempExt.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numHF_TempExt.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.numHF_TempExt.Name = "numHF_TempExt"
        Me.numHF_TempExt.Size = New System.Drawing.Size(48, 20)
        Me.numHF_TempExt.TabIndex = 1
        Me.numHF_TempExt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtHF_Moment
        '
        Me.dtHF_Moment.CustomFormat = "d - MMM - yyyy    H:mm"
        Me.dtHF_Moment.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHF_Moment.Location = New System.Drawing.Point(58, 6)
        Me.dtHF_Moment.Name = "dtHF_Moment"
        Me.dtHF_Moment.Size = New System.Drawing.Size(209, 20)
        Me.dtHF_Moment.TabIndex = 0
        '
        'txtCS_Azimut
        '
        Me.txtCS_Azimut.Location = New System.Drawing.Point(47, 107)
        Me.txtCS_Azimut.Name = "txtCS_Azimut"
        Me.txtCS_Azimut.ReadOnly = True
        Me.txtCS_Azimut.Size = New System.Drawing.Size(41, 20)
        Me.txtCS_Azimut.TabIndex = 6
        Me.txtCS_Azimut.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 13)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "Moment"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 34)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Temp. ext."
        '
        'txtCS_Altitude
        '
        Me.txtCS_Altitude.Location = New System.Drawing.Point(47, 86)
        Me.txtCS_Altitude.Name = "txtCS_Altitude"
        Me.txtCS_Altitude.ReadOnly = True
        Me.txtCS_Altitude.Size = New System.Drawing.Size(41, 20)
        Me.txtCS_Altitude.TabIndex = 5
        Me.txtCS_Altitude.TabStop = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 113)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(38, 13)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "Azimut"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCS_Rayonnement
        '
        Me.txtCS_Rayonnement.Location = New System.Drawing.Point(188, 48)
        Me.txtCS_Rayonnement.Name = "txtCS_Rayonnement"
        Me.txtCS_Rayonnement.ReadOnly = True
        Me.txtCS_Rayonnement.Size = New System.Drawing.Size(41, 20)
        Me.txtCS_Rayonnement.TabIndex = 7
        Me.txtCS_Rayonnement.TabStop = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(2, 89)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(42, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Altitude"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(175, 32)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(73, 13)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "Rayonnement"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.lbSimSoleilEnsoleillementB)
        Me.TabPage2.Controls.Add(Me.tbSimSoleilEnsoleillementB)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.numJ_TempExtMax)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.numJ_TempExtMin)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.dtJ_Date)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(273, 139)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Journée"
        '
        'lbSimSoleilEnsoleillementB
        '
        Me.lbSimSoleilEnsoleillementB.Location = New System.Drawing.Point(197, 122)
        Me.lbSimSoleilEnsoleillementB.Name = "lbSimSoleilEnsoleillementB"
        Me.lbSimSoleilEnsoleillementB.Size = New System.Drawing.Size(42, 14)
        Me.lbSimSoleilEnsoleillementB.TabIndex = 45
        Me.lbSimSoleilEnsoleillementB.Text = "0%"
        Me.lbSimSoleilEnsoleillementB.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbSimSoleilEnsoleillementB
        '
        Me.tbSimSoleilEnsoleillementB.LargeChange = 25
        Me.tbSimSoleilEnsoleillementB.Location = New System.Drawing.Point(166, 91)
        Me.tbSimSoleilEnsoleillementB.Maximum = 100
        Me.tbSimSoleilEnsoleillementB.Name = "tbSimSoleilEnsoleillementB"
        Me.tbSimSoleilEnsoleillementB.Size = New System.Drawing.Size(104, 45)
        Me.tbSimSoleilEnsoleillementB.SmallChange = 10
        Me.tbSimSoleilEnsoleillementB.TabIndex = 3
        Me.tbSimSoleilEnsoleillementB.TickFrequency = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(176, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Ensoleillement"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(154, 40)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(20, 13)
        Me.Label28.TabIndex = 42
        Me.Label28.Text = "¤C"
        '
        'numJ_TempExtMax
        '
        Me.numJ_TempExtMax.Location = New System.Drawing.Point(100, 38)
        Me.numJ_TempExtMax.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numJ_TempExtMax.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.numJ_TempExtMax.Name = "numJ_TempExtMax"
        Me.numJ_TempExtMax.Size = New System.Drawing.Size(48, 20)
        Me.numJ_TempExtMax.TabIndex = 1
        Me.numJ_TempExtMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(20, 40)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(82, 13)
        Me.Label32.TabIndex = 40
        Me.Label32.Text = "Temp. ext. max."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(154, 66)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(20, 13)
        Me.Label30.TabIndex = 36
        Me.Label30.Text = "¤C"
        '
        'numJ_TempExtMin
        '
        Me.numJ_TempExtMin.Location = New System.Drawing.Point(100, 64)
        Me.numJ_TempExtMin.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numJ_TempExtMin.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.numJ_TempExtMin.Name = "numJ_TempExtMin"
        Me.numJ_TempExtMin.Size = New System.Drawing.Size(48, 20)
        Me.numJ_TempExtMin.TabIndex = 2
        Me.numJ_TempExtMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(20, 66)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(79, 13)
        Me.Label31.TabIndex = 34
        Me.Label31.Text = "Temp. ext. min."
        '
        'dtJ_Date
        '
        Me.dtJ_Date.CustomFormat = "d - MMM - yyyy"
        Me.dtJ_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtJ_Date.Location = New System.Drawing.Point(57, 6)
        Me.dtJ_Date.Name = "dtJ_Date"
        Me.dtJ_Date.Size = New System.Drawing.Size(145, 20)
        Me.dtJ_Date.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(5, 10)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(30, 13)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Date"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.dtA_DateFin)
        Me.TabPage3.Controls.Add(Me.Label35)
        Me.TabPage3.Controls.Add(Me.dtA_DateDebut)
        Me.TabPage3.Controls.Add(Me.Label34)
        Me.TabPage3.Controls.Add(Me.txtA_DonneesMeteo)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.btnParcourir)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(273, 139)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Annuelle"
        '
        'dtA_DateFin
        '
        Me.dtA_DateFin.CustomFormat = "d - MMM - yyyy"
        Me.dtA_DateFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtA_DateFin.Location = New System.Drawing.Point(87, 78)
        Me.dtA_DateFin.Name = "dtA_DateFin"
        Me.dtA_DateFin.Size = New System.Drawing.Size(149, 20)
        Me.dtA_DateFin.TabIndex = 3
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 82)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(44, 13)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Date fin"
        '
        'dtA_DateDebut
        '
        Me.dtA_DateDebut.CustomFormat = "d - MMM - yyyy"
        Me.dtA_DateDebut.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtA_DateDebut.Location = New System.Drawing.Point(87, 52)
        Me.dtA_DateDebut.Name = "dtA_DateDebut"
        Me.dtA_DateDebut.Size = New System.Drawing.Size(149, 20)
        Me.dtA_DateDebut.TabIndex = 2
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 56)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 13)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Date début"
        '
        'txtA_DonneesMeteo
        '
        Me.txtA_DonneesMeteo.Location = New System.Drawing.Point(7, 26)
        Me.txtA_DonneesMeteo.Name = "txtA_DonneesMeteo"
        Me.txtA_DonneesMeteo.ReadOnly = True
        Me.txtA_DonneesMeteo.Size = New System.Drawing.Size(229, 20)
        Me.txtA_DonneesMeteo.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 10)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(82, 13)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "Données météo"
        '
        'btnParcourir
        '
        Me.btnParcourir.Location = New System.Drawing.Point(242, 24)
        Me.btnParcourir.Name = "btnParcourir"
        Me.btnParcourir.Size = New System.Drawing.Size(25, 23)
        Me.btnParcourir.TabIndex = 1
        Me.btnParcourir.Text = "..."
        Me.btnParcourir.UseVisualStyleBackColor = True
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.FichierToolStripMenuItem.Text = "&Fichier"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(154, 6)
        '
        'EnregistrersousToolStripMenuItem
        '
        Me.EnregistrersousToolStripMenuItem.Name = "EnregistrersousToolStripMenuItem"
        Me.EnregistrersousToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.EnregistrersousToolStripMenuItem.Text = "Enregistrer &sous"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(154, 6)
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(154, 6)
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.QuitterToolStripMenuItem.Text = "&Quitter"
        '
        'OutilsToolStripMenuItem
        '
        Me.OutilsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem})
        Me.OutilsToolStripMenuItem.Name = "OutilsToolStripMenuItem"
        Me.OutilsToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.OutilsToolStripMenuItem.Text = "&Outils"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = My.Resources.Resources.OptionsIcon
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.OptionsToolStripMenuItem.Text = "&Options..."
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'gbLegende
        '
        Me.gbLegende.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbLegende.BackColor = System.Drawing.Color.Black
        Me.gbLegende.Controls.Add(Me.pLegendTemp)
        Me.gbLegende.Controls.Add(Me.LegendeX)
        Me.gbLegende.Controls.Add(Me.Label95)
        Me.gbLegende.Controls.Add(Me.Legende3)
        Me.gbLegende.Controls.Add(Me.Label93)
        Me.gbLegende.Controls.Add(Me.Legende2)
        Me.gbLegende.Controls.Add(Me.Label91)
        Me.gbLegende.Controls.Add(Me.Legende5)
        Me.gbLegende.Controls.Add(Me.Label89)
        Me.gbLegende.Controls.Add(Me.Legende1)
        Me.gbLegende.Controls.Add(Me.Label88)
        Me.gbLegende.Controls.Add(Me.Legende4)
        Me.gbLegende.ForeColor = System.Drawing.Color.White
        Me.gbLegende.Location = New System.Drawing.Point(0, 27)
        Me.gbLegende.Name = "gbLegende"
        Me.gbLegende.Size = New System.Drawing.Size(67, 438)
        Me.gbLegende.TabIndex = 48
        Me.gbLegende.TabStop = False
        Me.gbLegende.Text = "Légende"
        '
        'pLegendTemp
        '
        Me.pLegendTemp.Controls.Add(Me.Legende6)
        Me.pLegendTemp.Controls.Add(Me.LegendeTempExtUnit)
        Me.pLegendTemp.Controls.Add(Me.LegendeTempIntUnit)
        Me.pLegendTemp.Controls.Add(Me.Legende7)
        Me.pLegendTemp.Location = New System.Drawing.Point(3, 214)
        Me.pLegendTemp.Name = "pLegendTemp"
        Me.pLegendTemp.Size = New System.Drawing.Size(58, 84)
        Me.pLegendTemp.TabIndex = 15
        '
        'Legende6
        '
        Me.Legende6.AutoSize = True
        Me.Legende6.Location = New System.Drawing.Point(2, 4)
        Me.Legende6.Name = "Legende6"
        Me.Legende6.Size = New System.Drawing.Size(52, 13)
        Me.Legende6.TabIndex = 10
        Me.Legende6.Text = "Temp Ext"
        '
        'LegendeTempExtUnit
        '
        Me.LegendeTempExtUnit.AutoSize = True
        Me.LegendeTempExtUnit.ForeColor = System.Drawing.Color.White
        Me.LegendeTempExtUnit.Location = New System.Drawing.Point(12, 17)
        Me.LegendeTempExtUnit.Name = "LegendeTempExtUnit"
        Me.LegendeTempExtUnit.Size = New System.Drawing.Size(26, 13)
        Me.LegendeTempExtUnit.TabIndex = 11
        Me.LegendeTempExtUnit.Text = "(¤C)"
        '
        'LegendeTempIntUnit
        '
        Me.LegendeTempIntUnit.AutoSize = True
        Me.LegendeTempIntUnit.ForeColor = System.Drawing.Color.White
        Me.LegendeTempIntUnit.Location = New System.Drawing.Point(12, 55)
        Me.LegendeTempIntUnit.Name = "LegendeTempIntUnit"
        Me.LegendeTempIntUnit.Size = New System.Drawing.Size(26, 13)
        Me.LegendeTempIntUnit.TabIndex = 13
        Me.LegendeTempIntUnit.Text = "(¤C)"
        '
        'Legende7
        '
        Me.Legende7.AutoSize = True
        Me.Legende7.Location = New System.Drawing.Point(2, 42)
        Me.Legende7.Name = "Legende7"
        Me.Legende7.Size = New System.Drawing.Size(49, 13)
        Me.Legende7.TabIndex = 12
        Me.Legende7.Text = "Temp Int"
        '
        'LegendeX
        '
        Me.LegendeX.AutoSize = True
        Me.LegendeX.Location = New System.Drawing.Point(5, 416)
        Me.LegendeX.Name = "LegendeX"
        Me.LegendeX.Size = New System.Drawing.Size(56, 13)
        Me.LegendeX.TabIndex = 14
        Me.LegendeX.Text = "Minutes ->"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Location = New System.Drawing.Point(16, 123)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(30, 13)
        Me.Label95.TabIndex = 9
        Me.Label95.Text = "(kW)"
        '
        'Legende3
        '
        Me.Legende3.AutoSize = True
        Me.Legende3.Location = New System.Drawing.Point(3, 110)
        Me.Legende3.Name = "Legende3"
        Me.Legende3.Size = New System.Drawing.Size(58, 13)
        Me.Legende3.TabIndex = 8
        Me.Legende3.Text = "Gain Solair"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.Color.White
        Me.Label93.Location = New System.Drawing.Point(16, 86)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(30, 13)
        Me.Label93.TabIndex = 7
        Me.Label93.Text = "(kW)"
        '
        'Legende2
        '
        Me.Legende2.AutoSize = True
        Me.Legende2.Location = New System.Drawing.Point(3, 73)
        Me.Legende2.Name = "Legende2"
        Me.Legende2.Size = New System.Drawing.Size(55, 13)
        Me.Legende2.TabIndex = 6
        Me.Legende2.Text = "Perte Rad"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.Color.White
        Me.Label91.Location = New System.Drawing.Point(16, 199)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(30, 13)
        Me.Label91.TabIndex = 5
        Me.Label91.Text = "(kW)"
        '
        'Legende5
        '
        Me.Legende5.AutoSize = True
        Me.Legende5.Location = New System.Drawing.Point(3, 186)
        Me.Legende5.Name = "Legende5"
        Me.Legende5.Size = New System.Drawing.Size(52, 13)
        Me.Legende5.TabIndex = 4
        Me.Legende5.Text = "Puis. Clim"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Location = New System.Drawing.Point(16, 49)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(30, 13)
        Me.Label89.TabIndex = 3
        Me.Label89.Text = "(kW)"
        '
        'Legende1
        '
        Me.Legende1.AutoSize = True
        Me.Legende1.Location = New System.Drawing.Point(3, 36)
        Me.Legende1.Name = "Legende1"
        Me.Legende1.Size = New System.Drawing.Size(60, 13)
        Me.Legende1.TabIndex = 2
        Me.Legende1.Text = "Perte Cond"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Location = New System.Drawing.Point(16, 162)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(30, 13)
        Me.Label88.TabIndex = 1
        Me.Label88.Text = "(kW)"
        '
        'Legende4
        '
        Me.Legende4.AutoSize = True
        Me.Legende4.Location = New System.Drawing.Point(3, 149)
        Me.Legende4.Name = "Legende4"
        Me.Legende4.Size = New System.Drawing.Size(61, 13)
        Me.Legende4.TabIndex = 0
        Me.Legende4.Text = "Puis. Chauf"
        '
        'NouveauToolStripMenuItem
        '
        Me.NouveauToolStripMenuItem.Image = CType(resources.GetObject("NouveauToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NouveauToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NouveauToolStripMenuItem.Name = "NouveauToolStripMenuItem"
        Me.NouveauToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NouveauToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.NouveauToolStripMenuItem.Text = "&Nouveau"
        '
        'OuvrirToolStripMenuItem
        '
        Me.OuvrirToolStripMenuItem.Image = CType(resources.GetObject("OuvrirToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OuvrirToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OuvrirToolStripMenuItem.Name = "OuvrirToolStripMenuItem"
        Me.OuvrirToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OuvrirToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.OuvrirToolStripMenuItem.Text = "&Ouvrir"
        '
        'EnregistrerToolStripMenuItem
        '
        Me.EnregistrerToolStripMenuItem.Image = CType(resources.GetObject("EnregistrerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EnregistrerToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EnregistrerToolStripMenuItem.Name = "EnregistrerToolStripMenuItem"
        Me.EnregistrerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.EnregistrerToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.EnregistrerToolStripMenuItem.Text = "&Enregistrer"
        '
        'ImprimerToolStripMenuItem
        '
        Me.ImprimerToolStripMenuItem.Enabled = False
        Me.ImprimerToolStripMenuItem.Image = CType(resources.GetObject("ImprimerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImprimerToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImprimerToolStripMenuItem.Name = "ImprimerToolStripMenuItem"
        Me.ImprimerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ImprimerToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ImprimerToolStripMenuItem.Text = "&Imprimer"
        '
        'AperçuavantimpressionToolStripMenuItem
        '
        Me.AperçuavantimpressionToolStripMenuItem.Enabled = False
        Me.AperçuavantimpressionToolStripMenuItem.Image = CType(resources.GetObject("AperçuavantimpressionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AperçuavantimpressionToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AperçuavantimpressionToolStripMenuItem.Name = "AperçuavantimpressionToolStripMenuItem"
        Me.AperçuavantimpressionToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.AperçuavantimpressionToolStripMenuItem.Text = "Aperçu a&vant impression"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem1.Text = "&?"
        '
        'ÀProposToolStripMenuItem
        '
        Me.ÀProposToolStripMenuItem.Name = "ÀProposToolStripMenuItem"
        Me.ÀProposToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ÀProposToolStripMenuItem.Text = "À propos...."
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem1, Me.OutilsToolStripMenuItem1, Me.AideToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(962, 24)
        Me.MenuStrip.TabIndex = 49
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem1
        '
        Me.FichierToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NouveauToolStripMenuItem1, Me.OuvrirToolStripMenuItem1, Me.toolStripSeparator3, Me.EnregistrerToolStripMenuItem1, Me.EnregistrersousToolStripMenuItem1, Me.toolStripSeparator4, Me.ImprimerToolStripMenuItem1, Me.AperçuavantimpressionToolStripMenuItem1, Me.toolStripSeparator5, Me.QuitterToolStripMenuItem1})
        Me.FichierToolStripMenuItem1.Name = "FichierToolStripMenuItem1"
        Me.FichierToolStripMenuItem1.Size = New System.Drawing.Size(54, 20)
        Me.FichierToolStripMenuItem1.Text = "&Fichier"
        '
        'NouveauToolStripMenuItem1
        '
        Me.NouveauToolStripMenuItem1.Image = CType(resources.GetObject("NouveauToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.NouveauToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NouveauToolStripMenuItem1.Name = "NouveauToolStripMenuItem1"
        Me.NouveauToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NouveauToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.NouveauToolStripMenuItem1.Text = "&Nouveau"
        '
        'OuvrirToolStripMenuItem1
        '
        Me.OuvrirToolStripMenuItem1.Image = CType(resources.GetObject("OuvrirToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.OuvrirToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OuvrirToolStripMenuItem1.Name = "OuvrirToolStripMenuItem1"
        Me.OuvrirToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OuvrirToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.OuvrirToolStripMenuItem1.Text = "&Ouvrir"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(202, 6)
        '
        'EnregistrerToolStripMenuItem1
        '
        Me.EnregistrerToolStripMenuItem1.Image = CType(resources.GetObject("EnregistrerToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.EnregistrerToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EnregistrerToolStripMenuItem1.Name = "EnregistrerToolStripMenuItem1"
        Me.EnregistrerToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.EnregistrerToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.EnregistrerToolStripMenuItem1.Text = "&Enregistrer"
        '
        'EnregistrersousToolStripMenuItem1
        '
        Me.EnregistrersousToolStripMenuItem1.Name = "EnregistrersousToolStripMenuItem1"
        Me.EnregistrersousToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.EnregistrersousToolStripMenuItem1.Text = "Enregistrer &sous"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(202, 6)
        '
        'ImprimerToolStripMenuItem1
        '
        Me.ImprimerToolStripMenuItem1.Enabled = False
        Me.ImprimerToolStripMenuItem1.Image = CType(resources.GetObject("ImprimerToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ImprimerToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImprimerToolStripMenuItem1.Name = "ImprimerToolStripMenuItem1"
        Me.ImprimerToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ImprimerToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.ImprimerToolStripMenuItem1.Text = "&Imprimer"
        '
        'AperçuavantimpressionToolStripMenuItem1
        '
        Me.AperçuavantimpressionToolStripMenuItem1.Enabled = False
        Me.AperçuavantimpressionToolStripMenuItem1.Image = CType(resources.GetObject("AperçuavantimpressionToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AperçuavantimpressionToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AperçuavantimpressionToolStripMenuItem1.Name = "AperçuavantimpressionToolStripMenuItem1"
        Me.AperçuavantimpressionToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.AperçuavantimpressionToolStripMenuItem1.Text = "Aperçu a&vant impression"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(202, 6)
        '
        'QuitterToolStripMenuItem1
        '
        Me.QuitterToolStripMenuItem1.Name = "QuitterToolStripMenuItem1"
        Me.QuitterToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.QuitterToolStripMenuItem1.Text = "&Quitter"
        '
        'OutilsToolStripMenuItem1
        '
        Me.OutilsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem1})
        Me.OutilsToolStripMenuItem1.Name = "OutilsToolStripMenuItem1"
        Me.OutilsToolStripMenuItem1.Size = New System.Drawing.Size(50, 20)
        Me.OutilsToolStripMenuItem1.Text = "&Outils"
        '
        'OptionsToolStripMenuItem1
        '
        Me.OptionsToolStripMenuItem1.Image = My.Resources.Resources.OptionsIcon
        Me.OptionsToolStripMenuItem1.Name = "OptionsToolStripMenuItem1"
        Me.OptionsToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.OptionsToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.OptionsToolStripMenuItem1.Text = "&Paramètres ..."
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÀproposdeToolStripMenuItem})
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        Me.AideToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.AideToolStripMenuItem.Text = "&Aide"
        '
        'ÀproposdeToolStripMenuItem
        '
        Me.ÀproposdeToolStripMenuItem.Name = "ÀproposdeToolStripMenuItem"
        Me.ÀproposdeToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.ÀproposdeToolStripMenuItem.Text = "À &propos de..."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(962, 656)
        Me.Controls.Add(Me.gbSurfaceDetails)
        Me.Controls.Add(Me.gbSurfaces)
        Me.Controls.Add(Me.gbLegende)
        Me.Controls.Add(Me.gbSimulation)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "Form1"
        Me.Text = "HouseSim | Simulateur de maison éco-énergétique"
        Me.gbSurfaces.ResumeLayout(False)
        Me.gbSurfaces.PerformLayout()
        Me.gbTotal.ResumeLayout(False)
        Me.gbTotal.PerformLayout()
        Me.gbSurfaceDetails.ResumeLayout(False)
        Me.gbSurfaceDetails.PerformLayout()
        Me.gbFenetre.ResumeLayout(False)
        Me.gbFenetre.PerformLayout()
        CType(Me.tbEmissivite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbAuventTransparence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbTransparence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDifTempInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInclinaison, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOrientation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSimulation.ResumeLayout(False)
        Me.gbSimulation.PerformLayout()
        Me.tcSimulation.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.tbSimSoleilEnsoleillement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHF_TempExt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.tbSimSoleilEnsoleillementB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numJ_TempExtMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numJ_TempExtMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.gbLegende.ResumeLayout(False)
        Me.gbLegende.PerformLayout()
        Me.pLegendTemp.ResumeLayout(False)
        Me.pLegendTemp.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
