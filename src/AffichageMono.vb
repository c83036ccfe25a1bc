''' <summary>
''' Under Mono a NumericUpDown docks its text box under its spinner, which hides right-aligned
''' numbers; brought to the front, the text box is docked beside the spinner.
''' </summary>
Public Module AffichageMono
    Public Sub DegagerLesChiffres(ByVal Conteneur As Control)
        For Each Enfant As Control In Conteneur.Controls
            If TypeOf Enfant Is NumericUpDown Then Enfant.Controls(1).BringToFront() Else DegagerLesChiffres(Enfant)
        Next
    End Sub
End Module
