<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: the program's forms live on one UI thread, as in the program; tests act on them
''' through Run (waits) or Post (for a click that opens a modal window), and answer message boxes.
''' </summary>
Module Ui

    Private Hote As Form
    Private Erreur As Exception
    Private EnCours As Integer
    Private ReadOnly Fil As New Lazy(Of Form)(AddressOf Demarrer)

    Private Function Demarrer() As Form
        Dim Pret As New Threading.ManualResetEvent(False)
        Dim Boucle As New Threading.Thread(
            Sub()
                Hote = New Form
                Hote.Handle.ToInt64()
                AddHandler Application.ThreadException, Sub(s, e) Erreur = e.Exception
                Pret.Set()
                Application.Run()
            End Sub)
        Boucle.SetApartmentState(Threading.ApartmentState.STA)
        Boucle.IsBackground = True
        Boucle.Start()
        Pret.WaitOne()
        Return Hote
    End Function

    ''' <summary>The UI thread's default form instances (My.Forms keeps one set per thread).</summary>
    Public ReadOnly Property Forms As Global.Fenlanor.My.MyProject.MyForms
        Get
            Return Run(Function() Global.Fenlanor.My.MyProject.Forms)
        End Get
    End Property

    Public ReadOnly Property Settings As Global.Fenlanor.My.MySettings
        Get
            Return Global.Fenlanor.My.MySettings.Default
        End Get
    End Property

    Sub Run(ByVal Action As Action)
        Fil.Value.Invoke(Action)
    End Sub

    Function Run(Of T)(ByVal Fonction As Func(Of T)) As T
        Return CType(Fil.Value.Invoke(Fonction), T)
    End Function

    ''' <summary>Starts the action on the UI thread and returns at once; its error fails the next wait.</summary>
    Sub Post(ByVal Action As Action)
        Threading.Interlocked.Increment(EnCours)
        Fil.Value.BeginInvoke(CType(Sub()
                                        Try
                                            Action()
                                        Catch ex As Exception
                                            Erreur = ex
                                        Finally
                                            Threading.Interlocked.Decrement(EnCours)
                                        End Try
                                    End Sub, Action))
    End Sub

    ''' <summary>Waits until every posted action, and the modal window it opened, has ended.</summary>
    Sub Fini()
        Attendre(Function() Threading.Interlocked.Add(EnCours, 0) = 0, "posted actions ended")
    End Sub

    Sub Attendre(ByVal Condition As Func(Of Boolean), ByVal Quoi As String)
        Dim Fin As Date = Now.AddSeconds(20)
        Do Until Run(Condition)
            If Erreur IsNot Nothing Then Throw New Exception(Quoi, Erreur)
            If Now > Fin Then Throw New TimeoutException(Quoi)
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>The visible window of that class, if one is open.</summary>
    Function Fenetre(ByVal Classe As String) As Form
        Return Run(Function() Trouver(Classe))
    End Function

    Private Function Trouver(ByVal Classe As String) As Form
        Return Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.GetType().Name = Classe AndAlso f.Visible)
    End Function

    ''' <summary>
    ''' Answers the modal window of that class that the last Post opened, waits until that Post's
    ''' action has ended, and returns the window's message (its title when it has none).
    ''' </summary>
    Function Repondre(ByVal Classe As String, ByVal Reponse As DialogResult) As String
        Attendre(Function() Trouver(Classe) IsNot Nothing, Classe)
        Dim Avant As Integer = Threading.Interlocked.Add(EnCours, 0)
        Dim Texte As String = Run(
            Function()
                Dim f As Form = Trouver(Classe)
                Dim Champ = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim Message As String = If(Champ Is Nothing, f.Text, Champ.GetValue(f))
                f.DialogResult = Reponse
                Return Message
            End Function)
        Attendre(Function() Threading.Interlocked.Add(EnCours, 0) < Avant, Classe & " answered")
        Return Texte
    End Function

    Function Boite(Optional ByVal Reponse As DialogResult = DialogResult.OK) As String
        Return Repondre("MessageBoxForm", Reponse)
    End Function

    ''' <summary>A click on a control that has no PerformClick (picture boxes, check boxes, labels).</summary>
    Sub Clic(ByVal Controle As Control)
        Controle.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Controle, {EventArgs.Empty})
    End Sub

    ''' <summary>The lines of the calculator's list.</summary>
    Function Lignes(ByVal Cal As Global.Fenlanor.FCal) As String()
        Return Run(Function() Cal.LbList.Items.Cast(Of String).ToArray())
    End Function

    ''' <summary>Clicks each button in turn, as a user on the calculator's keys.</summary>
    Sub Touches(ByVal ParamArray Boutons() As Button)
        Run(Sub()
                For Each b In Boutons
                    b.PerformClick()
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' Closes every window a test left open and drops the default instances, so the next test
    ''' starts as a new launch: French, no log, no key, and this launch's trial counter.
    ''' </summary>
    Sub Nouveau(Optional ByVal Compteur As Integer = 0)
        Dim Modale As Func(Of Form) = Function() Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        For i = 1 To 20
            If Run(Modale) Is Nothing Then Exit For
            Run(Sub() Modale.Invoke().DialogResult = DialogResult.Cancel)
            Threading.Thread.Sleep(200)
        Next
        Erreur = Nothing
        Fini()
        Run(Sub()
                Forms.FCal = Nothing
                Forms.FClé = Nothing
                Forms.FFichier = Nothing
                Forms.FImp = Nothing
                Forms.FLang = Nothing
                Forms.FTemps = Nothing
                Forms.FTitre = Nothing
                Settings.Langue = 0
                Settings.Log = False
                Settings.Clé = False
            End Sub)
        SaveSetting("KLXL", "N°ESSAI", "Compteur", Compteur)
    End Sub

    ''' <summary>A new launch: the start window opens with that trial counter before this launch.</summary>
    Function Lancement(Optional ByVal Compteur As Integer = 0) As Global.Fenlanor.FClé
        Nouveau(Compteur)
        Return Run(Function()
                       Forms.FClé.Show()
                       Return Forms.FClé
                   End Function)
    End Function

    ''' <summary>A new launch whose trial button opens the calculator, as a user does.</summary>
    Function Calculatrice() As Global.Fenlanor.FCal
        Dim Cle = Lancement()
        Return Run(Function()
                       Cle.BtEssai.PerformClick()
                       Forms.FCal.Activate()
                       Return Forms.FCal
                   End Function)
    End Function

    ''' <summary>Keys pressed on the real keyboard of the display (xdotool key names).</summary>
    Sub Clavier(ByVal Touches As String)
        Using Frappe = Diagnostics.Process.Start("xdotool", "key --delay 50 " & Touches)
            Frappe.WaitForExit()
        End Using
    End Sub

End Module
