Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's main window (My.Forms' Form1, as the program's start makes it) on one
''' message-loop thread, and answers the message boxes and file dialogs that the jobs open.
''' </summary>
Friend Module Appli
    Private Fenetre As Form1
    Private Erreur As Exception
    Private Minuteries As New List(Of System.Windows.Forms.Timer)

    Public Function F() As Form1
        If Fenetre Is Nothing Then
            Dim Pret As New ManualResetEvent(False)
            Dim Fil As New Thread(Sub()
                                      AddHandler Application.ThreadException, Sub(s, e) Erreur = e.Exception
                                      Fenetre = HouseSim.My.MyProject.Forms.Form1
                                      AddHandler Fenetre.Shown, Sub() Pret.Set()
                                      Application.Run(Fenetre)
                                  End Sub)
            Fil.IsBackground = True
            Fil.SetApartmentState(ApartmentState.STA)
            Fil.Start()
            Pret.WaitOne(30000)
        End If
        Return Fenetre
    End Function

    ''' <summary>Runs the action on the window's thread; an error raised there fails the test.</summary>
    Public Sub Faire(ByVal Action As Action)
        Erreur = Nothing
        F.Invoke(Action)
        If Erreur IsNot Nothing Then Throw New Exception("Erreur dans la fenêtre", Erreur)
    End Sub

    Public Function Lire(Of T)(ByVal Fonction As Func(Of T)) As T
        Return CType(F.Invoke(Fonction), T)
    End Function

    ''' <summary>A new project, as Fichier > Nouveau leaves it; answers an earlier test did not use are dropped.</summary>
    Public Sub NouveauProjet()
        Faire(Sub()
                  Minuteries.ForEach(Sub(M) M.Dispose())
                  Minuteries.Clear()
                  F.InitialiseProjet()
              End Sub)
    End Sub

    ''' <summary>Raises a control's event as the user's action would (OnLeave, OnKeyPress...).</summary>
    Public Sub Declencher(ByVal Controle As Control, ByVal Methode As String, ByVal Args As EventArgs)
        Controle.GetType().GetMethod(Methode, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Controle, New Object() {Args})
    End Sub

    ''' <summary>
    ''' Called on the window's thread just before the action that opens dialogs: each dialog that
    ''' opens is handed to the next answer, and the returned list gets its message or title.
    ''' </summary>
    Public Function Repondre(ParamArray Reponses() As Action(Of Form)) As List(Of String)
        Dim Vus As New List(Of String)
        Dim Traites As New List(Of Form)
        Dim Minuterie As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Minuterie.Tick, Sub()
                                       For Each Dialogue As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If Dialogue IsNot Fenetre AndAlso Dialogue.Visible AndAlso Dialogue.Modal AndAlso Not Traites.Contains(Dialogue) Then
                                               Traites.Add(Dialogue)
                                               Dim Texte = Dialogue.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                               Vus.Add(If(Texte Is Nothing, Dialogue.Text, CStr(Texte.GetValue(Dialogue))))
                                               If Vus.Count = Reponses.Length Then Minuterie.Stop()
                                               Reponses(Vus.Count - 1)(Dialogue)
                                               Exit For
                                           End If
                                       Next
                                   End Sub
        Minuteries.Add(Minuterie)
        Minuterie.Start()
        Return Vus
    End Function

    ''' <summary>Answers a message box with one of its buttons.</summary>
    Public Function Clic(ByVal Resultat As DialogResult) As Action(Of Form)
        Return Sub(Dialogue) Dialogue.DialogResult = Resultat
    End Function

    ''' <summary>Answers a file dialog with this path.</summary>
    Public Function Chemin(ByVal Fichier As String) As Action(Of Form)
        Return Sub(Dialogue)
                   Dim Controles As New List(Of Control)
                   Dim Pile As New Stack(Of Control)({Dialogue})
                   Do While Pile.Count > 0
                       Dim C = Pile.Pop()
                       Controles.Add(C)
                       For Each Enfant As Control In C.Controls : Pile.Push(Enfant) : Next
                   Loop
                   Controles.OfType(Of ComboBox).First(Function(C) C.GetType() Is GetType(ComboBox) AndAlso C.DropDownStyle = ComboBoxStyle.DropDown).Text = Fichier
                   Controles.OfType(Of Button).First(Function(C) C.Text = "Save" Or C.Text = "Open").PerformClick()
               End Sub
    End Function

    ''' <summary>Waits, while the window's thread runs, until the condition holds (at most a minute).</summary>
    Public Sub Attendre(ByVal Condition As Func(Of Boolean))
        Dim Limite = Now.AddMinutes(1)
        Do Until Lire(Condition)
            If Now > Limite Then Throw New TimeoutException()
            Thread.Sleep(50)
        Loop
    End Sub
End Module
