' Runs the house thermal simulation on a background worker and shows its progress in the form; it
' also lays out the form and handles the project menu. btnDepart_Click reads the parameters, calls
' ResetSimulation and starts BackgroundWorker1 with the selected tab index as its mode: 0 is real
' time, 1 is one day, and 2 is a date range driven by weather data. Timer2 then calls
' MiseAJourChampSim at intervals to redraw. The worker and the UI share the TableauValeur buffer:
' DoWork queues points through the AddPointGraph methods and advances PointeurIn, and
' MiseAJourChampSim plots up to it and advances PointeurOut. btnArret_Click, also called when the
' worker completes, does a last refresh and stops the timer, and opening, starting anew, saving
' and closing all pass through FermeProjet, which stops the run before asking to save.
Imports System.Globalization.NumberFormatInfo
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drains the points queued since the last call into Graph1 and refreshes the totals, sun
    ''' values and progress. While SimDuree is still zero no simulation step has run yet, so it only
    ''' adds a dot to the reading label and returns.
    ''' </summary>
    Public Sub MiseAJourChampSim()
        Dim I, I2 As Integer
        If SimDuree = 0 Then
            If lbDuree.Text.StartsWith("Lecture Météo") Then
                lbDuree.Text &= "."
            Else
                lbDuree.Text = "Lecture Météo"
            End If
            Exit Sub
        End If
        lbDuree.Text = DoubleToDateString(SimDuree)
        ' Each stored value was scaled up when queued, so dividing by 100 brings it back. X is in
        ' minutes for day runs and in days for annual runs: in a 30-day run MOYENNE_SPAN is 30, so
        ' point 720 lands at 720 × 30 / 1440 = 15 days.
        Do While PointeurOut <> PointeurIn
            For I = 0 To NbTrace
                Graph1.PlotXY(I, PointeurOut * (MOYENNE_SPAN / 1440), TableauValeur(I, PointeurOut) / 100)
            Next
            PointeurOut += 1
        Loop
        Graph1.DessineGraph()
        SimEnergieConductionTotal = 0
        SimEnergieRadiativeTotal = 0
        SimEnergieSolaireTotal = 0
        ' ListView rows get sorted, so each row's Tag holds its index into Surface. The annual tab
        ' shows each surface divided by 1000 and the day tabs show it raw; the sums are kept raw
        ' in both cases and divided by 1000 once afterwards.
        If tcSimulation.SelectedIndex = 2 Then
            For I = 0 To NbSurface - 1
                I2 = ListView1.Items(I).Tag
                ListView1.Items(I).SubItems.Item(1).Text = Str(CInt(Surface(I2).PerteConduction / 1000))
                ListView1.Items(I).SubItems.Item(2).Text = Str(CInt(Surface(I2).PerteRadiative / 1000))
                ListView1.Items(I).SubItems.Item(3).Text = Str(CInt(Surface(I2).GainSolaire / 1000))
                SimEnergieConductionTotal += Surface(I2).PerteConduction
                SimEnergieRadiativeTotal += Surface(I2).PerteRadiative
                SimEnergieSolaireTotal += Surface(I2).GainSolaire
            Next
        Else
            For I = 0 To NbSurface - 1
                I2 = ListView1.Items(I).Tag
                ListView1.Items(I).SubItems.Item(1).Text = Str(CInt(Surface(I2).PerteConduction))
                ListView1.Items(I).SubItems.Item(2).Text = Str(CInt(Surface(I2).PerteRadiative))
                ListView1.Items(I).SubItems.Item(3).Text = Str(CInt(Surface(I2).GainSolaire))
                SimEnergieConductionTotal += Surface(I2).PerteConduction
                SimEnergieRadiativeTotal += Surface(I2).PerteRadiative
                SimEnergieSolaireTotal += Surface(I2).GainSolaire
            Next
        End If
        ListView1.Sort()

        SimEnergieConductionTotal /= 1000
        SimEnergieRadiativeTotal /= 1000
        SimEnergieSolaireTotal /= 1000

        txtTotalPerteConduction.Text = Format(SimEnergieConductionTotal, "0.0")
        txtTotalPerteRadiative.Text = Format(SimEnergieRadiativeTotal, "0.0")
        txtTotalGainSolaire.Text = Format(SimEnergieSolaireTotal, "0.0")
        txtTotalChauffagekWh.Text = Format(SimEnergieChauffage, "0.0")
        ' Cost is the accumulated energy times the per-unit price set for heating or for cooling.
        txtTotalChauffageArgent.Text = Format(SimEnergieChauffage * ChauffageCout, "0.00")
        txtTotalClimkWh.Text = Format(SimEnergieClim, "0.0")
        txtTotalClimArgent.Text = Format(SimEnergieClim * ClimCout, "0.00")

        txtCS_Azimut.Text = SimSoleilAzimut
        txtCS_Altitude.Text = SimSoleilAltitude
        txtCS_Rayonnement.Text = SimSoleilRayonnement
        lbMomentSimule.Text = Format(SimMomentSimule, "d MMMM yyyy, h:mm:ss")

        ' SimDureeTotal is in days like SimDuree, so this is the percent done; the empty Catch
        ' drops any value the bar rejects, such as one above its maximum or one from a zero total.
        Try : pbDuree.Value = CInt(((SimDuree * 100) / SimDureeTotal)) : Catch : End Try

    End Sub

    ''' <summary>
    ''' Serves both the Arrêt button and the worker's completion handler. The final refresh comes
    ''' first so points queued after the last tick are still plotted, then the worker is asked to
    ''' stop and the timer driving refreshes is turned off.
    ''' </summary>
    Private Sub btnArret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArret.Click

        MiseAJourChampSim()
        If Not BackgroundWorker1.CancellationPending Then BackgroundWorker1.CancelAsync()
        Timer2.Enabled = False
        btnDepart.Text = "Départ"
    End Sub

    ''' <summary>
    ''' Also runs on Shown. When the form is wider than both group boxes, the surface panel takes
    ''' half of the width left after the simulation box and MinWidth, clamped to 285–350: at width
    ''' 1000 with a 400-wide simulation box that gives (1000 − 685 − 20) / 2 + 285 = 432.5, clamped
    ''' to 350. Narrower forms keep the panel at MinWidth above the simulation box, and widths under
    ''' 690 are set to 721, which raises Resize again.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize, Me.Shown

        Dim MinWidth As Integer = 285
        Dim MaxWidth As Integer = 350
        gbSimulation.Top = Me.Height - gbSimulation.Height - 30
        If Me.Width > gbSurfaces.Width + gbSimulation.Width + 10 Then
            gbSurfaces.Width = ((Me.Width - (gbSimulation.Width + MinWidth) - 20) / 2) + MinWidth
            If gbSurfaces.Width < MinWidth Then
                gbSurfaces.Width = MinWidth
            ElseIf gbSurfaces.Width > MaxWidth Then
                gbSurfaces.Width = MaxWidth
            End If
            gbSurfaces.Height = Me.Height - 55
        ElseIf Me.Width >= 721 Then
            gbSurfaces.Width = MinWidth
            gbSurfaces.Height = gbSimulation.Top - 25
        ElseIf Me.Width < 690 Then
            Me.Width = 721
            gbSurfaces.Width = MinWidth
            gbSurfaces.Height = gbSimulation.Top - 25
        End If
        ' The panel is pinned to the right edge, and the list and totals box are sized from it, so
        ' these lines must follow the width choice above.
        gbSurfaces.Left = Me.Width - gbSurfaces.Width - 20

        ListView1.Width = gbSurfaces.Width - 10
        ListView1.Height = gbSurfaces.Height - gbTotal.Height - 45
        gbTotal.Width = ListView1.Width
        gbTotal.Top = gbSurfaces.Height - gbTotal.Height - 5
        If Me.Visible Then

            Graph1.Height = gbLegende.Height
            ' The graph fills the width left between the legend box and the surface panel.
            Graph1.Width = Me.Width - gbSurfaces.Width - gbLegende.Width - 25
            Graph1.DessineGraph()
        End If
        gbSurfaceDetails.Left = gbSurfaces.Left - gbSurfaceDetails.Width
        LegendeX.Top = gbLegende.Height - 24
    End Sub

    ''' <summary>
    ''' Queues one point of instantaneous powers and temperatures at PointeurIn for
    ''' MiseAJourChampSim to plot. Each value is multiplied by 100 and the plotting divides that
    ''' back out, so the graph shows the values themselves.
    ''' </summary>
    Public Sub AddPointGraphModeJour()
        TableauValeur(1, PointeurIn) = SimPuissanceConductionTotal * 100
        TableauValeur(2, PointeurIn) = SimPuissanceRadiativeTotal * 100
        TableauValeur(3, PointeurIn) = SimPuissanceSolaireTotal * 100
        TableauValeur(4, PointeurIn) = SimPuissanceChauffage * 100
        TableauValeur(5, PointeurIn) = SimPuissanceClim * 100
        TableauValeur(6, PointeurIn) = SimTempExt * 100
        TableauValeur(7, PointeurIn) = SimTempInt * 100
        ' The index stops at TABLEAU_SIZE, so any later point is written into that same slot.
        If PointeurIn < TABLEAU_SIZE Then PointeurIn += 1
    End Sub

    ''' <summary>
    ''' Annual counterpart of AddPointGraphModeJour that stores averages over the last MOYENNE_SPAN
    ''' steps. Temperatures are multiplied by 10 instead of 100, so after the plot divides by 100
    ''' they appear in tenths of a degree, matching the (¤C/10) legend and the −5..5 axis: an
    ''' average of 20 °C is stored as 200 and drawn at 2.
    ''' </summary>
    Public Sub AddPointGraphModeAnnuelle()
        TableauValeur(1, PointeurIn) = SimPuissanceConductionMoyenne * 100
        TableauValeur(2, PointeurIn) = SimPuissanceRadiativeMoyenne * 100
        TableauValeur(3, PointeurIn) = SimPuissanceSolaireMoyenne * 100
        TableauValeur(4, PointeurIn) = SimPuissanceChauffageMoyenne * 100
        TableauValeur(5, PointeurIn) = SimPuissanceClimMoyenne * 100
        TableauValeur(6, PointeurIn) = SimTempExtMoyenne * 10

        TableauValeur(7, PointeurIn) = SimTempIntMoyenne * 10
        If PointeurIn < TABLEAU_SIZE Then PointeurIn += 1
    End Sub

    ''' <summary>
    ''' Sets the graph, queue pointers, per-surface sums and all accumulators back to zero, and puts
    ''' the simulated clock, inside temperature and axes at the start of the selected tab. It must
    ''' run before the worker starts, because DoWork keeps adding to these fields without clearing
    ''' them.
    ''' </summary>
    Public Sub ResetSimulation()
        Dim I As Integer
        Graph1.Init()
        PointeurOut = 0 : PointeurIn = 0
        For I = 0 To NbSurface - 1
            Surface(I).PerteConduction = 0
            Surface(I).PerteRadiative = 0
            Surface(I).GainSolaire = 0
        Next

        SimEnergieConductionTotal = 0
        SimEnergieRadiativeTotal = 0
        SimEnergieSolaireTotal = 0
        SimEnergieChauffage = 0
        SimEnergieClim = 0
        SimEnergieEchangeAir = 0
        SimPuissanceConductionMoyenne = 0
        SimPuissanceRadiativeMoyenne = 0
        SimPuissanceSolaireMoyenne = 0
        SimPuissanceChauffageMoyenne = 0
        SimPuissanceClimMoyenne = 0
        SimTempExtMoyenne = 0
        SimTempIntMoyenne = 0

        ' With SimDuree back at zero, MiseAJourChampSim shows the reading message until the first
        ' step runs; the inside temperature starts at the heating set point.
        SimDuree = 0
        SimTempInt = ChauffageSetPoint
        If tcSimulation.SelectedIndex = 0 Then
            SimMomentSimule = SimFixeDateHeure
            Graph1.YMin = -30
            Graph1.YMax = 30
            Graph1.XSize = 1440
            lbLegendeEnergie.Text = "Énergie en Wh"
            LegendeX.Text = "Minutes ->"
            LegendeTempExtUnit.Text = "(¤C)"
            LegendeTempIntUnit.Text = "(¤C)"

        ElseIf tcSimulation.SelectedIndex = 1 Then
            SimMomentSimule = SimJourDate.Date
            SimTempInt = ChauffageSetPoint
            Graph1.YMin = -30
            Graph1.YMax = 30
            Graph1.XSize = 1440
            lbLegendeEnergie.Text = "Énergie en Wh"
            LegendeX.Text = "Minutes ->"
            LegendeTempExtUnit.Text = "(¤C)"
            LegendeTempIntUnit.Text = "(¤C)"
        ElseIf tcSimulation.SelectedIndex = 2 Then
            SimMomentSimule = SimAnnuelleDateDepart.Date
            SimTempInt = ChauffageSetPoint
            Graph1.YMin = -5
            Graph1.YMax = 5
            ' The annual axis length is the number of days between the two dates, the same count
            ' DoWork uses as SimDureeTotal.
            Graph1.XSize = DateDiff(DateInterval.DayOfYear, SimAnnuelleDateDepart.Date, SimAnnuelleDateFin.Date)
            lbLegendeEnergie.Text = "Énergie en kWh"
            LegendeX.Text = "Jours ->"
            LegendeTempExtUnit.Text = "(¤C/10)"
            LegendeTempIntUnit.Text = "(¤C/10)"
        End If
        For I = 0 To NbSurface - 1
            ListView1.Items(I).SubItems.Item(1).Text = "0"
            ListView1.Items(I).SubItems.Item(2).Text = "0"
            ListView1.Items(I).SubItems.Item(3).Text = "0"
        Next

        txtTotalPerteConduction.Text = "0.0"
        txtTotalPerteRadiative.Text = "0.0"
        txtTotalGainSolaire.Text = "0.0"
        txtTotalChauffagekWh.Text = "0.0"
        txtTotalChauffageArgent.Text = "0.00"
        txtTotalClimkWh.Text = "0.0"
        txtTotalClimArgent.Text = "0.00"

        lbMomentSimule.Text = Format(SimMomentSimule, "d MMMM yyyy, h:mm:ss")

        pbDuree.Value = 0
    End Sub

    ''' <summary>
    ''' Runs on the worker thread, with e.Argument holding the tab index. Each pass advances the
    ''' simulated clock by SimInterval days, updates the surface balance, decides heating and
    ''' cooling, integrates the inside temperature and queues graph points. Day and annual runs end
    ''' when their set duration is reached; the real-time mode runs until cancelled.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork


        ' Counts loop passes: one pass is one second in real-time mode and one minute in the other
        ' modes.
        Dim SecondeSimule As Integer = 0
        ' The day modes plot one point a minute; the annual mode sets its own span below.
        MOYENNE_SPAN = 1440

        If e.Argument = 0 Then 'Mode Temps réel

            ' SimInterval is in days because it feeds DateTime.AddDays; the radiation value is
            ' only a start, since each pass in this mode recomputes it from the sun's height.
            SimInterval = 1 / 24 / 3600 '1 seconde
            SimDureeTotal = 1
            SimSoleilRayonnement = 1000

        ElseIf e.Argument = 1 Then 'Mode Jour

            SimInterval = 1 / 24 / 60 '1 minute
            SimDureeTotal = 1
            SimSoleilRayonnement = 1000

        ElseIf e.Argument = 2 Then 'Mode Annuel

            ' The weather file is reread only after the dates or the file change. If reading fails,
            ' cancellation is requested, so the loop below never runs.
            If DateAnnuelleChangee Then : If LitDonneeMeteo() Then : DateAnnuelleChangee = False : Else : BackgroundWorker1.CancelAsync() : End If : End If
            SimInterval = 1 / 24 / 60 '1 minute
            SimMomentSimule = SimAnnuelleDateDepart.Date
            SimSoleilEnsoleillement = 1
            ' Duration in days. Below 95 days each graph point averages SimDureeTotal minutes, so
            ' every such run yields 1440 points (30 days × 1440 minutes / 30). Longer runs average
            ' a full day per point, giving one point per day.
            SimDureeTotal = DateDiff(DateInterval.DayOfYear, SimAnnuelleDateDepart.Date, SimAnnuelleDateFin.Date)
            If SimDureeTotal < 95 Then
                MOYENNE_SPAN = SimDureeTotal
            Else
                MOYENNE_SPAN = 1440 'Veut dire que une valeur par jour, peu importe le nombre de jour simulé
            End If
        End If

        ' Only cancellation is checked here; fixed-length runs leave through Exit Sub below.
        Do While Not BackgroundWorker1.CancellationPending


            ' While paused nothing advances and the worker sleeps 100 ms per pass.
            If Not SimEnPause Then
                CalculPositionSoleil(SimMomentSimule, Latitude, Longitude, SimSoleilAzimut, SimSoleilAltitude)
                If e.Argument = 0 Then
                    SimSoleilRayonnement = CalculEnsoleillementAuSol(SimSoleilAltitude)
                ElseIf e.Argument = 1 Then
                    SimTempExt = CalculTempExtModeJour(SimDuree, SimJourTempExtMax, SimJourTempExtMin)
                    SimSoleilRayonnement = CalculEnsoleillementAuSol(SimSoleilAltitude)
                ElseIf e.Argument = 2 Then
                    ' A weather row is read once every 60 minute-steps, so row n serves simulated
                    ' hour n; the temperature and radiation it gives are kept until the next row
                    ' is read.
                    If SecondeSimule Mod 60 = 0 Then
                        SimTempExt = TableauMeteo(Fix(SecondeSimule / 60), 7) / 10
                        SimSoleilRayonnement = CalculEnsoleillementAuSolMeteo(SimSoleilAltitude, TableauMeteo(Fix(SecondeSimule / 60), 2) / 3.6, TableauMeteo(Fix(SecondeSimule / 60), 3) / 3.6)
                    End If
                End If

                ' The sun position above used the time before this step was added.
                SimMomentSimule = SimMomentSimule.AddDays(SimInterval)
                CalculEnergieSurfaces(SimInterval)
                ' Air-exchange and leak losses are each divided by 1000 and summed into one term
                ' that joins the balance below.
                SimPuissanceEchangeAir = CalculPerteEchangeAir(EchangeurDebit, SimTempInt - SimTempExt, EchangeurEfficacite) / 1000
                SimPuissanceEchangeAir += CalculPerteFuites(FuitesDebit, SimTempInt - SimTempExt) / 1000

                ' Net gain before any equipment: solar gain plus 0.1 per occupant, minus the
                ' conduction, radiation and air-exchange losses.
                Dim PuissanceTemp As Double = SimPuissanceSolaireTotal + (ChauffageNbPersonne * 0.1) - (SimPuissanceConductionTotal + SimPuissanceRadiativeTotal + SimPuissanceEchangeAir)
                ' At or above the heating set point, heating supplies only the deficit divided by
                ' its efficiency, capped at ChauffageMaxPower; below it, heating runs at full
                ' power. A deficit of 2 with efficiency 3 gives an input of 0.667, whose output of
                ' 2 brings the balance to zero.
                If SimTempInt >= ChauffageSetPoint Then
                    If PuissanceTemp < 0 Then
                        SimPuissanceChauffage = (PuissanceTemp * -1) / (ChauffageEfficacite)
                        If SimPuissanceChauffage > ChauffageMaxPower Then
                            SimPuissanceChauffage = ChauffageMaxPower
                        End If
                    Else : SimPuissanceChauffage = 0
                    End If
                Else : SimPuissanceChauffage = ChauffageMaxPower
                End If

                ' Cooling mirrors heating: at or below its set point it removes only the surplus,
                ' and above it runs at ClimMaxPower. With both set points at 21 and the
                ' temperature exactly 21, the sign of PuissanceTemp keeps one of the two at zero.
                If SimTempInt <= ClimSetPoint Then
                    If PuissanceTemp > 0 Then
                        SimPuissanceClim = (PuissanceTemp) / (ClimEfficacite)
                        If SimPuissanceClim > ClimMaxPower Then
                            SimPuissanceClim = ClimMaxPower
                        End If
                    Else : SimPuissanceClim = 0
                    End If
                Else : SimPuissanceClim = ClimMaxPower
                End If

                ' The temperature change uses delivered power (input times efficiency), while the
                ' energy sums use input power. Multiplying a step in days by 24 gives hours: a
                ' one-minute step is 1/60 h, so a power of 3 adds 0.05 to the energy.
                SimTempInt += CalculHausseTemp(PuissanceTemp + (SimPuissanceChauffage * ChauffageEfficacite) - (SimPuissanceClim * ClimEfficacite), SimInterval)
                SimEnergieChauffage += (SimPuissanceChauffage * SimInterval) * 24
                SimEnergieClim += (SimPuissanceClim * SimInterval) * 24
                SimEnergieEchangeAir += (SimPuissanceEchangeAir * SimInterval) * 24

                SecondeSimule += 1
                ' SimDuree grows in days; MiseAJourChampSim compares it with SimDureeTotal for the
                ' progress bar.
                SimDuree += SimInterval
                If e.Argument = 0 Then
                    ' Real time queues one point every 60 one-second passes, keeping the
                    ' one-point-per-minute x scale, and sleeps 1 ms per pass to pace the loop.
                    If SecondeSimule Mod 60 = 0 Then AddPointGraphModeJour()
                    Sleep(1)
                ElseIf e.Argument = 1 Then
                    AddPointGraphModeJour()
                    ' A day run ends after 1440 minute-steps; Exit Sub ends the worker normally,
                    ' which raises RunWorkerCompleted.
                    If SecondeSimule / 1440 >= SimDureeTotal Then Exit Sub
                ElseIf e.Argument = 2 Then
                    ' Sums every step; every MOYENNE_SPAN steps the sums are turned into averages,
                    ' queued as one point and restarted from zero.
                    SimPuissanceConductionMoyenne += SimPuissanceConductionTotal
                    SimPuissanceRadiativeMoyenne += SimPuissanceRadiativeTotal
                    SimPuissanceSolaireMoyenne += SimPuissanceSolaireTotal
                    SimPuissanceChauffageMoyenne += SimPuissanceChauffage
                    SimPuissanceClimMoyenne += SimPuissanceClim
                    SimTempExtMoyenne += SimTempExt
                    SimTempIntMoyenne += SimTempInt

                    If SecondeSimule Mod MOYENNE_SPAN = 0 Then
                        SimPuissanceConductionMoyenne /= MOYENNE_SPAN
                        SimPuissanceRadiativeMoyenne /= MOYENNE_SPAN
                        SimPuissanceSolaireMoyenne /= MOYENNE_SPAN
                        SimPuissanceChauffageMoyenne /= MOYENNE_SPAN
                        SimPuissanceClimMoyenne /= MOYENNE_SPAN
                        SimTempExtMoyenne /= MOYENNE_SPAN
                        SimTempIntMoyenne /= MOYENNE_SPAN
                        'Si c'est la fin de la journée Ajoute un point au graphique

                        AddPointGraphModeAnnuelle()
                        SimPuissanceConductionMoyenne = 0
                        SimPuissanceRadiativeMoyenne = 0
                        SimPuissanceSolaireMoyenne = 0
                        SimPuissanceChauffageMoyenne = 0
                        SimPuissanceClimMoyenne = 0
                        SimTempExtMoyenne = 0
                        SimTempIntMoyenne = 0
                    End If

                    ' An annual run ends after its day count times 1440 minute-steps.
                    If SecondeSimule >= SimDureeTotal * 1440 Then Exit Sub
                End If
            Else : Sleep(100)
            End If
        Loop
        Return
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' This runs when the worker ends on its own as well as when it is cancelled, so both paths
        ' end with the same refresh and button reset; a run that failed then says why.
        btnArret_Click(sender, e)
        If e.Error IsNot Nothing Then MsgBox("Erreur lors de la simulation : " + e.Error.ToString, MsgBoxStyle.Critical)
    End Sub


    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Answering Cancel in the save prompt keeps the form open.
        If FermeProjet(sender, e) = MsgBoxResult.Cancel Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' A project still under the default name goes through Save As; otherwise the form fields are
    ''' copied into the parameters before they are written.
    ''' </summary>
    Private Sub EnregistrerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnregistrerToolStripMenuItem1.Click

        If HouseNameFile = HOUSE_FILE_DEFAULT_NAME Then
            EnregistrersousToolStripMenuItem_Click(sender, e)
        Else
            MiseAJourParametresSimulation()
            SauveParametres()
        End If
    End Sub

    ''' <summary>
    ''' Stops the timer and asks the worker to stop before prompting, so the run stops even when the
    ''' answer is Cancel. Yes saves first, and the answer is returned so callers can abort on
    ''' Cancel.
    ''' </summary>
    Public Function FermeProjet(ByVal sender As System.Object, ByVal e As System.EventArgs) As MsgBoxResult
        Timer2.Enabled = False
        If Not BackgroundWorker1.CancellationPending Then BackgroundWorker1.CancelAsync()
        Dim Rep As MsgBoxResult = MsgBox("Voulez-vous sauver les changement dans " & HouseNameFile & " ?", vbExclamation Or vbYesNoCancel)
        If Rep = MsgBoxResult.Yes Then EnregistrerToolStripMenuItem_Click(sender, e)
        Return Rep
    End Function


    ''' <summary>
    ''' Puts every project parameter back to its default, empties the surface list and refreshes the
    ''' form from those values; DateAnnuelleChangee is set so the next annual run reads weather data
    ''' again.
    ''' </summary>
    Public Sub InitialiseProjet()

        HouseName = "Projet HouseSim"

        VolumeInterieur = 0
        VolumeBeton = 0
        VolumeEau = 0

        EchangeurDebit = 0
        EchangeurEfficacite = 0
        FuitesDebit = 0
        TempSol = 8

        ChauffageSetPoint = 21
        ChauffageMaxPower = 0
        ChauffageEfficacite = 1
        ChauffageNbPersonne = 0
        ChauffageCout = COUT_KWH
        ClimSetPoint = 21
        ClimMaxPower = 0
        ClimEfficacite = 1
        ClimCout = COUT_KWH

        Longitude = LONGITUDE_DEFAULT
        Latitude = LATITUDE_DEFAULT
        OrientationMaison = 0

        SimFixeDateHeure = Now()
        SimFixeTempExt = 0
        SimSoleilEnsoleillement = ENSOLEILLEMENT_DEFAULT


        SimJourDate = Now.Date
        SimJourTempExtMin = 0
        SimJourTempExtMax = 0

        SimAnnuelleDonneesMeteo = ""
        SimAnnuelleDateDepart = Now()
        SimAnnuelleDateFin = Now()

        ' One array slot remains while NbSurface records zero surfaces; the loops take NbSurface
        ' as the count.
        ReDim Surface(0)
        NbSurface = 0
        DateAnnuelleChangee = True

        HouseNameFile = HOUSE_FILE_DEFAULT_NAME

        Me.Text = "HouseSim | Simulateur de maison éco-énergétique | " & HouseNameFile
        MiseAJourChampsSimulation()
        MiseAJourChampsSurface()
        Graph1.Init()
    End Sub

    Private Sub NouveauToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NouveauToolStripMenuItem1.Click
        If FermeProjet(sender, e) = MsgBoxResult.Cancel Then Exit Sub
        InitialiseProjet()

    End Sub

    Private Sub QuitterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitterToolStripMenuItem1.Click
        ' Application.Exit raises FormClosing on the open form, so the save prompt there still
        ' applies.
        Application.Exit()
    End Sub


    ''' <summary>
    ''' Départ starts a run of the selected tab; while a run goes on the same button pauses and
    ''' resumes it.
    ''' </summary>
    Private Sub btnDepart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepart.Click
        ' While a run is active, the button only toggles SimEnPause, which the worker polls on
        ' each pass.
        If BackgroundWorker1.IsBusy Then
            SimEnPause = Not SimEnPause
            btnDepart.Text = IIf(SimEnPause, "Reprendre", "Pause")
            Exit Sub
        End If
        ' Parameters are read from the form before ResetSimulation, which uses the set point and
        ' dates. In the fixed-moment mode the outside temperature is set once here, since the
        ' worker never changes it in that mode.
        MiseAJourParametresSimulation()
        If tcSimulation.SelectedIndex = 0 Then SimTempExt = SimFixeTempExt
        ResetSimulation()
        SimEnPause = False
        btnDepart.Text = "Pause"
        ' The timer starts before the worker so refreshes follow the run from its first step.
        Timer2.Enabled = True
        BackgroundWorker1.RunWorkerAsync(tcSimulation.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Periodic refresh on the UI thread, which draws whatever points the worker has queued so far.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        MiseAJourChampSim()
    End Sub

    Private Sub OuvrirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OuvrirToolStripMenuItem1.Click
        If FermeProjet(sender, e) = MsgBoxResult.Cancel Then Exit Sub
        Dim dlg As New OpenFileDialog()
        dlg.DefaultExt = "par"
        dlg.Filter = "Fichier de Paramètres (*.par)|*.par"
        dlg.RestoreDirectory = True
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            HouseNameFile = dlg.FileName
            ' A file that cannot be read leaves a new project, not half of one.
            If Not OuvreParametres() Then InitialiseProjet() : Exit Sub
            ' The weather data is read again on the next annual run.
            DateAnnuelleChangee = True
            ' The form fields and title are refreshed from the loaded parameters.
            MiseAJourChampsSimulation()
            MiseAJourChampsSurface()
            Me.Text = "HouseSim | Simulateur de maison éco-énergétique | " & HouseNameFile
        End If
    End Sub
End Class
