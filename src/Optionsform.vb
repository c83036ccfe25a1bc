' The options dialog fills a combo box once from a tab-separated city file and copies the chosen
' city's latitude and longitude into text boxes. A shared key filter limits numeric fields to
' digits, minus, backspace and the decimal separator. OK calls Form1.MiseAJourParametresOptions
' before closing, while Cancel only closes.
Imports System.IO


Public Class OptionsForm

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Form1.MiseAJourParametresOptions()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Keeps the loading work to the first Load, so showing the same instance again does not add
    ''' the cities twice.
    ''' </summary>
    Dim FirstTime As Boolean = True
    Private Sub OptionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If FirstTime Then
            FirstTime = False
            DegagerLesChiffres(Me)
            ' Any read error ends up in the empty Catch, which leaves the combo box with whatever
            ' lines were already added.
            Try
                Dim objReader As StreamReader = File.OpenText("cities100000.txt")
                Do While Not objReader.EndOfStream
                    ComboBox1.Items.Add(objReader.ReadLine())
                Loop
                objReader.Close()
                ComboBox1.AutoCompleteMode = AutoCompleteMode.Append
            Catch
            End Try
        End If

    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim strLine As String = ComboBox1.SelectedItem.ToString()
        ' A line is split as name, tab, latitude, tab, longitude: "Paris\t48.85\t2.35" gives
        ' indexLat 5 and indexLong 11, so latitude is "48.85" and longitude is "2.35".
        Dim indexLat As Integer = strLine.IndexOf(vbTab)
        Dim indexLong As Integer = strLine.IndexOf(vbTab, indexLat + 1)
        txtLatitude.Text = strLine.Substring(indexLat + 1, indexLong - indexLat - 1)
        ' Both comma and period become DecimalSeparator, so the file's format does not matter.
        txtLatitude.Text = txtLatitude.Text.Replace(",", DecimalSeparator)
        txtLatitude.Text = txtLatitude.Text.Replace(".", DecimalSeparator)
        txtLongitude.Text = strLine.Substring(indexLong + 1)
        txtLongitude.Text = txtLongitude.Text.Replace(",", DecimalSeparator)
        txtLongitude.Text = txtLongitude.Text.Replace(".", DecimalSeparator)

    End Sub
    Public Sub FiltreZoneNumerique(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles numTempSol.KeyPress, txtLongitude.KeyPress, txtLatitude.KeyPress, numOrientationMaison.KeyPress, numChauffageNbPers.KeyPress, numChauffageEfficacite.KeyPress, numChauffageTempSet.KeyPress, numEchangeEfficacite.KeyPress, txtClimCout.KeyPress, txtEchangeurDebit.KeyPress, txtChauffageCout.KeyPress, txtChauffageMaxPower.KeyPress, numClimEfficacite.KeyPress, numClimTempSet.KeyPress, txtVolumeInterieur.KeyPress, txtVolumeEau.KeyPress, txtVolumeBeton.KeyPress, txtFuites.KeyPress, txtClimMaxPower.KeyPress
        ' Turns either separator key into DecimalSeparator, so typed values match the converted
        ' city values.
        If e.KeyChar = "." Or e.KeyChar = "," Then
            e.KeyChar = DecimalSeparator
        ElseIf e.KeyChar = ControlChars.Back Or e.KeyChar = "-" Then
        Else
            If e.KeyChar < "0" Or e.KeyChar > "9" Then
                ' A null KeyChar drops the keystroke.
                e.KeyChar = ControlChars.NullChar
            End If
        End If
    End Sub

End Class
