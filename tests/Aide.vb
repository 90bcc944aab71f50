Imports System.Reflection

''' <summary>
''' Ce que les tests partagent: répondre aux fenêtres modales que le programme ouvre, comme le
''' ferait l'utilisateur, et retrouver les fichiers de test.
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
        Dim Minuterie As New Timer With {.Interval = 50}
        AddHandler Minuterie.Tick,
            Sub()
                For Each Fenetre As Form In Application.OpenForms
                    If Not Fenetre.Visible OrElse Fenetre.DialogResult <> DialogResult.None Then Continue For
                    Select Case Fenetre.GetType.Name
                        Case "MessageBoxForm"
                            Textes.Add(Champ(Fenetre, "msgbox_text"))
                            Fenetre.DialogResult = If(Reponses IsNot Nothing AndAlso Reponses.Length >= Textes.Count,
                                                      Reponses(Textes.Count - 1), DialogResult.OK)
                            Exit For
                        Case "DialogForm"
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

    Private Function Champ(ByVal Objet As Object, ByVal Nom As String) As Object
        Dim Type As Type = Objet.GetType
        Do Until Type.GetField(Nom, BindingFlags.Instance Or BindingFlags.NonPublic) IsNot Nothing
            Type = Type.BaseType
        Loop
        Return Type.GetField(Nom, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Objet)
    End Function

    ''' <summary>
    ''' La fenêtre principale (l'instance par défaut, celle que FormAvion utilise) montrée, avec un
    ''' nouveau modèle créé par son menu.
    ''' </summary>
    Friend Function NouveauModele() As FormAvion
        Dim Principale As FormMain = Privifen.My.MyProject.Forms.FormMain
        Principale.Show()
        Principale.NewToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return Principale.ActiveMdiChild
    End Function

    ''' <summary>
    ''' Charge un profil par le bouton "Choisir un profil" et sa boîte de fichier.
    ''' </summary>
    Friend Function ChargeProfil(ByVal Avion As FormAvion, Optional ByVal Fichier As String = Nothing) As List(Of String)
        Return Repond(Sub() Avion.Btn_ChoixProfil.PerformClick(), If(Fichier, Donnee("naca2412.dat")))
    End Function

    ''' <summary>
    ''' Ferme un modèle en répondant Non à la question d'enregistrement.
    ''' </summary>
    Friend Sub Ferme(ByVal Avion As FormAvion)
        Repond(Sub() Avion.Close(), Reponses:={DialogResult.No})
    End Sub

End Module
