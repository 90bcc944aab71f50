Imports System.Reflection

''' <summary>
''' Ce que les tests partagent: ouvrir un modèle, saisir comme l'utilisateur, répondre aux
''' fenêtres modales que le programme ouvre, et retrouver les fichiers de test.
''' </summary>
Friend Module Aide

    Friend ReadOnly Dossier As String = AppDomain.CurrentDomain.BaseDirectory

    Friend Function Donnee(ByVal Nom As String) As String
        Return IO.Path.Combine(Dossier, "Donnees", Nom)
    End Function

    ''' <summary>
    ''' Lance Action. Chaque boîte de message qu'elle ouvre reçoit la réponse suivante de Reponses
    ''' (OK au-delà) et une boîte de fichier reçoit Fichier, tapé puis validé. Rend les textes des
    ''' messages dans l'ordre.
    ''' </summary>
    Friend Function Repond(ByVal Action As Action, Optional ByVal Fichier As String = Nothing,
                           Optional ByVal Reponses As DialogResult() = Nothing) As List(Of String)
        Dim Textes As New List(Of String)
        Dim Repondues As New HashSet(Of Form)
        Dim Minuterie As New Timer With {.Interval = 50}
        AddHandler Minuterie.Tick,
            Sub()
                For Each Fenetre As Form In Application.OpenForms
                    If Not Fenetre.Visible OrElse Repondues.Contains(Fenetre) Then Continue For
                    Select Case Fenetre.GetType.Name
                        Case "MessageBoxForm"
                            Repondues.Add(Fenetre)
                            Textes.Add(Champ(Fenetre, "msgbox_text"))
                            Fenetre.DialogResult = If(Reponses IsNot Nothing AndAlso Reponses.Length >= Textes.Count,
                                                      Reponses(Textes.Count - 1), DialogResult.OK)
                            Exit For
                        Case "DialogForm"
                            Repondues.Add(Fenetre)
                            Dim Boite As Object = Champ(Fenetre, "owner")
                            Champ(Boite, "fileNameComboBox").Text = Fichier
                            Champ(Boite, "openSaveButton").PerformClick()
                            Exit For
                    End Select
                Next
            End Sub
        Minuterie.Start()
        Try
            Action()
        Finally
            Minuterie.Dispose()
        End Try
        Return Textes
    End Function

    Friend Function Champ(ByVal Objet As Object, ByVal Nom As String) As Object
        Dim Type As Type = Objet.GetType
        Do Until Type.GetField(Nom, BindingFlags.Instance Or BindingFlags.NonPublic) IsNot Nothing
            Type = Type.BaseType
        Loop
        Return Type.GetField(Nom, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Objet)
    End Function

    ''' <summary>
    ''' Lève un évènement protégé d'un contrôle (OnKeyUp, OnScroll...), comme le clavier ou la
    ''' souris le ferait.
    ''' </summary>
    Friend Sub Declenche(ByVal Controle As Control, ByVal Methode As String, ByVal Arguments As EventArgs)
        Controle.GetType.GetMethod(Methode, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Controle, {Arguments})
    End Sub

    ''' <summary>
    ''' La fenêtre principale (l'instance par défaut, celle que FormAvion utilise) montrée sans
    ''' modèle ouvert, puis un nouveau modèle créé par son menu.
    ''' </summary>
    Friend Function NouveauModele() As FormAvion
        Dim Principale As FormMain = Privifen.My.MyProject.Forms.FormMain
        Principale.Show()
        For Each Ouvert As FormAvion In Principale.MdiChildren
            Ferme(Ouvert)
        Next
        Principale.NewToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return Principale.ActiveMdiChild
    End Function

    ''' <summary>
    ''' Un nouveau modèle avec le profil NACA 2412 chargé.
    ''' </summary>
    Friend Function ModeleAvecProfil() As FormAvion
        Dim Avion As FormAvion = NouveauModele()
        ChargeProfil(Avion)
        Return Avion
    End Function

    ''' <summary>
    ''' Charge un profil par le bouton "Choisir un profil" et sa boîte de fichier. Rend les
    ''' messages montrés.
    ''' </summary>
    Friend Function ChargeProfil(ByVal Avion As FormAvion, Optional ByVal Fichier As String = Nothing) As List(Of String)
        Return Repond(Sub() Avion.Btn_ChoixProfil.PerformClick(), If(Fichier, Donnee("naca2412.dat")))
    End Function

    ''' <summary>
    ''' Tape Texte dans Boite puis en sort, comme par la touche Tab: son Validating tourne. Rend le
    ''' message que l'ErrorProvider montre alors.
    ''' </summary>
    Friend Function Saisit(ByVal Avion As FormAvion, ByVal Boite As Control, ByVal Texte As String) As String
        Boite.Focus()
        Boite.Text = Texte
        If Boite Is Avion.Txt_NomModele Then Avion.Txt_Envergure.Focus() Else Avion.Txt_NomModele.Focus()
        Return Avion.ErrorProvider1.GetError(Boite)
    End Function

    ''' <summary>
    ''' Ferme un modèle en répondant Non à la question d'enregistrement.
    ''' </summary>
    Friend Sub Ferme(ByVal Avion As FormAvion)
        Repond(Sub() Avion.Close(), Reponses:={DialogResult.No})
    End Sub

    Friend Function Nombre(ByVal Boite As Control) As Double
        Return CDbl(Boite.Text)
    End Function

End Module
