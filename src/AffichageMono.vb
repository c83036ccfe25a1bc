''' <summary>
''' Under Mono a NumericUpDown docks its text box under its spinner, which hides right-aligned
''' numbers; brought to the front, the text box is docked beside the spinner.
''' Mono's NumericUpDown also takes the first change of its text box after an update of its own
''' for its own change, so a one-keystroke entry was never read: every change of the text box
''' now counts as the user's edit (UpDownBase.UserEdit).
''' </summary>
Public Module AffichageMono
    Private ReadOnly UserEdit As Reflection.PropertyInfo = GetType(UpDownBase).GetProperty("UserEdit", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)

    Public Sub DegagerLesChiffres(ByVal Conteneur As Control)
        For Each Enfant As Control In Conteneur.Controls
            If TypeOf Enfant Is NumericUpDown Then
                Enfant.Controls(1).BringToFront()
                AddHandler Enfant.Controls(0).TextChanged, Sub(Texte, e) UserEdit.SetValue(CType(Texte, Control).Parent, True, Nothing)
            Else
                DegagerLesChiffres(Enfant)
            End If
        Next
    End Sub
End Module
