''' <summary>
''' The box that Aide > À propos de... shows: the program's name and version, and a button that
''' closes it.
''' </summary>
Public Class About
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbNom As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Public Sub New()
        lbNom = New System.Windows.Forms.Label
        btnOK = New System.Windows.Forms.Button
        lbNom.Location = New System.Drawing.Point(12, 12)
        lbNom.Size = New System.Drawing.Size(300, 50)
        ' Name and version come from the assembly's info, so the text follows the build settings;
        ' the 300 by 50 label leaves room for both lines.
        lbNom.Text = My.Application.Info.ProductName & " " & My.Application.Info.Version.ToString & vbCrLf & "Simulateur de maison éco-énergétique"
        btnOK.Location = New System.Drawing.Point(237, 70)
        btnOK.Text = "OK"
        ' With DialogResult set, a click closes the box when it is opened by ShowDialog and
        ' returns OK, so no Click handler is needed.
        btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ClientSize = New System.Drawing.Size(324, 105)
        Me.Controls.Add(lbNom)
        Me.Controls.Add(btnOK)
        ' Pressing Enter also presses OK, so it closes the box too.
        Me.AcceptButton = btnOK
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "À propos de " & My.Application.Info.ProductName
    End Sub

End Class
