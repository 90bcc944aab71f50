Imports System.IO

Namespace ObjetsAvion

<Serializable()> Public Class ObjetXFoil
#Region "déclaration des variables"
    ''' <summary>
    ''' xfoil prints numbers with '.'. Every value read back has '.' replaced by this separator
    ''' before the culture-aware conversions.
    ''' </summary>
    Dim SeparateurDecimal As String = System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
    ''' <summary>
    ''' xfoil.exe is expected next to the application executable. Temp files are written to the
    ''' current directory.
    ''' </summary>
    Dim FichierXfoil As String = Application.StartupPath & "\xfoil.exe"     'Fichier xfoil
    Dim IdProcessXfoil As Integer = 0    'Id du process X-foil
    Const PrefixeFichiersTempCxp As String = "tmp_cxp_"   'préfix des fichiers temporaires de stockage des résultats de xfoil
    Const ExtensionFichiersTempCxp As String = ".tmpcxp"
    Dim ResultatXfoil As String = ""
    ''' <summary>
    ''' Checked between xfoil runs. The polar loops, the span loops and CalculToutAuto reset it to
    ''' False when they stop. CalculCoefsAiles, CalculAOptCzManuel and CalculCzOptAManuel only exit
    ''' and leave it set.
    ''' </summary>
    Public StopCalculs As Boolean
    Public Event AfficheControlesXfoil(ByVal Message As String)  'Evénement lancé pour afficher progress bar et label
    Public Event CacheControlesXfoil()    'Evénement lancé pour effacer progress bar  et label
    Public Event XFoilEstModifie()        'Evénement lancé pour l'objetxfoil avertit son utilisateur quand il y a eu modif qui peuvent influer sur les polaires et la portance
    Public Event DessinePolairesElliptique()  'Evénement lancé lorsqu'une polaire supplémentaire est calculée
    Public Event DessinePolairesTrapeze()  'Evénement lancé lorsqu'une polaire supplémentaire est calculée

    Public Event DessineRepartitionCzElliptique()  'Evénement lancé lorsqu'un point de répartition de Cz supplémentaire est calculée
    Public Event DessineRepartitionCzTrapeze()  'Evénement lancé lorsqu'un point de répartition de Cz supplémentaire est calculée

    Public Event AfficheGeometrieEnCours()  'Affiche la geometrie en cours

    Private WithEvents _Profil As UnProfil   'Profil utilisé par xfoil
    Public WriteOnly Property Profil() As UnProfil
        Set(value As UnProfil)
            ' Assigning a profile only notifies listeners. The results are reset when the profile
            ' raises ProfilEstModifie.
            _Profil = value
            RaiseEvent XFoilEstModifie()
        End Set
    End Property
    ''' <summary>
    ''' Any change in the profile discards the results of both wings.
    ''' </summary>
    Private Sub ProfilEstModifie() Handles _Profil.ProfilEstModifie
        ReinitCoefsAiles()
    End Sub
    Private WithEvents _AileElliptique As UneAileElliptique   'Aile elliptique utilisée par xfoil
    Public WriteOnly Property AileElliptique() As UneAileElliptique
        Set(value As UneAileElliptique)
            _AileElliptique = value
            RaiseEvent XFoilEstModifie()
        End Set
    End Property
    Private Sub ModifieCoefsElliptiques() Handles _AileElliptique.CoefsAileElliptiqueSontModifies
        ReinitCoefsAileElliptique()
    End Sub
    Private WithEvents _AileTrapeze As UneAileTrapeze   'Aile trapèzeutilisée par xfoil
    Public WriteOnly Property AileTrapeze() As UneAileTrapeze
        Set(value As UneAileTrapeze)
            _AileTrapeze = value
            RaiseEvent XFoilEstModifie()
        End Set
    End Property
    Private Sub ModifieCoefsTrapezes() Handles _AileTrapeze.CoefsAileTrapezeSontModifies
        ReinitCoefsAileTrapeze()
    End Sub
    Private _NomFichierProfil As String = ""   'Nom du fichier profil 
    Public Property NomFichierProfil() As String
        Get
            Return _NomFichierProfil
        End Get
        Set(value As String)
            _NomFichierProfil = value
            ' The result file shares the profile prefix and extension, for example
            ' "tmp_cxp_42_resultatxfoil.tmpcxp", so EffaceFichiersTempo removes it too.
            ResultatXfoil = NomFichierProfil & "_resultatxfoil" & ExtensionFichiersTempCxp
        End Set
    End Property
    ''' <summary>
    ''' Kept as text because it goes into the script as is. RecupCoordonneesProfil also applies CInt
    ''' to it, so it must hold an integer.
    ''' </summary>
    Private _Panels As String = "200"     'Nombres de panels 

    Public Property Panels() As String
        Get
            Return _Panels
        End Get
        Set(value As String)
            ' Any change to the panel count discards both wings' results. When a profile is
            ' loaded, it is repanelled and its file and characteristics are rebuilt.
            _Panels = value
            ReinitCoefsAiles()
            If Not (NomFichierProfil = "") Then
                If Not (_Profil Is Nothing) Then
                    If Not (_Profil.Coordonnees Is Nothing) Then
                        ' Repanel first, because the rewrite and characteristics that follow use
                        ' the new coordinates.
                        RecupCoordonneesProfil()
                        CreerFichierProfilTempoAPartirCoordonnees()
                    End If
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Sent after "n " in the vpar menu.
    ''' </summary>
    Private _NCrit As String = "9"

    Public Property NCrit() As String
        Get
            Return _NCrit
        End Get
        Set(value As String)
            Dim NCritPrec As String
            NCritPrec = _NCrit
            _NCrit = value
            ReinitCoefsAiles()
            RaiseEvent XFoilEstModifie()
        End Set
    End Property
#End Region
#Region "sous programme de créatiuon d'un fichier profil xfoil à partir de coordonnées"
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Order: write the raw text under a new random name, delete the previous temp files, repanel
    ''' through xfoil, then rewrite the file from the coordinates. If an exception is raised, the
    ''' previous name is restored.
    ''' </summary>
    Public Sub CreerFichierProfilTempoDepuisOuvrirProfil(ByVal ContenuFichierProfilRecu As String)
        Dim MonNumberGenerator = New Random
        Dim Nom As String = NomFichierProfil 'on mémorise l'ancien nom du fichier temporaire

        ' Random.Next is never negative, so names look like "tmp_cxp_1234567".
        NomFichierProfil = PrefixeFichiersTempCxp & MonNumberGenerator.Next

        'On écrit le  fichier profil avec le préfixe dans le répertoire de l'application
        Try
            Using TexteEcrit As StreamWriter = File.CreateText(NomFichierProfil & ExtensionFichiersTempCxp)
                TexteEcrit.WriteLine(ContenuFichierProfilRecu)
                TexteEcrit.Close()
            End Using
            ' Old files are deleted only once the new file has been written.
            EffaceFichiersTempo(Nom)
            'Il faut maintenant retrouver les coordonnées du fichier profil via xfoil
            RecupCoordonneesProfil()
            'Puis re créer le fichier temporaire à partir des coordonnées. Cela a l'avantage de se retrouver avec un fichier profil identique
            'indépendament de son origine et de la version de xfoil

            CreerFichierProfilTempoAPartirCoordonnees()

        Catch ex As Exception
            MessageBox.Show("Impossible de créer le fichier profil temporaire." & vbCrLf & NomFichierProfil & ExtensionFichiersTempCxp & vbCrLf & "Ouverture annulée" & vbCrLf & "Erreur: " & ex.Message, "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            NomFichierProfil = Nom
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the temp file from _Profil.Coordonnees and returns the result of RecupCaracProfil.
    ''' It returns False with no file written when there is no profile or no coordinates.
    ''' </summary>
    Public Function CreerFichierProfilTempoAPartirCoordonnees() As Boolean
#Region "But: sous programme de création d'un fichier profil temporaire à partir des coordonnées du fichier profil"

        'Entrée: aucun
        'Sortie : cree un fichier profil 
#End Region
        If _Profil Is Nothing Then Return False
        If _Profil.Coordonnees Is Nothing Then Return False
        Dim RetourFonction As Boolean = False
        Dim i As Integer = 0
        Dim Borne As Integer = UBound(_Profil.Coordonnees)
        Try
            'On écrit le  fichier profil avec le préfixe NomFichierProfilTempo + le nombr ealéatoire
            Using TexteEcrit As StreamWriter = File.CreateText(NomFichierProfil & ExtensionFichiersTempCxp)

                ' Writes elements 0 to UBound−1, and the last slot is not written. Slots that were
                ' never filled are written as empty lines.
                While i < Borne
                    TexteEcrit.WriteLine(_Profil.Coordonnees(i))
                    i += 1
                End While
                TexteEcrit.Close()
            End Using


            RetourFonction = RecupCaracProfil()
        Catch ex As Exception
            MessageBox.Show("Impossible de créer le fichier profil temporaire." & vbCrLf & NomFichierProfil & ExtensionFichiersTempCxp & vbCrLf & "Ouverture annulée" & vbCrLf & "Erreur: " & ex.Message, "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
        Return RetourFonction
    End Function
    ''' <summary>
    ''' Runs the repanel script, which saves over the temp file, then loads its non-empty lines into
    ''' _Profil.Coordonnees.
    ''' </summary>
    Private Function RecupCoordonneesProfil() As Boolean
#Region "But: sous programme de récupération des coordonnées du fichier profil"

        'Entrée: aucun
        'Sortie : ne retourne rien mais met les coordonnées dans le tableau
#End Region
        Dim RetourFonction As Boolean = False
        Dim LigneTexte As String = Nothing
        Dim LigneSuivante As Integer = 0
        ' The buffer is sized from Panels. With "200" it has 202 slots (0 to 201). A saved file
        ' with more non-empty lines than that overflows the array, and the Catch below reports it.
        Dim FichierProfilSansEspaces(CInt(Panels) + 1) As String
        Dim EspaceRecherche As Integer = 0

        If LanceXFoil(GenereCommandesConstruitFichierProfil, "Création du fichier profil") Then
            Try

                Using FichierProfil As StreamReader = New StreamReader(NomFichierProfil & ExtensionFichiersTempCxp)
                    Do
                        LigneTexte = FichierProfil.ReadLine

                        ' A Nothing string equals "" in VB, so the Nothing that ends the file is
                        ' never stored.
                        If (Not (LigneTexte = "")) And (Not (LigneTexte = vbLf)) Then
                            FichierProfilSansEspaces(LigneSuivante) = LigneTexte
                            LigneSuivante += 1
                        End If
                    Loop Until LigneTexte Is Nothing
                    FichierProfil.Close()
                End Using
                _Profil.Coordonnees = FichierProfilSansEspaces

            Catch ex As Exception
                MessageBox.Show("Impossible de lire le fichier profil temporaire." & vbCrLf & NomFichierProfil & ExtensionFichiersTempCxp & vbCrLf & "Erreur: " & ex.Message, "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End Try
        End If
        Return RetourFonction
    End Function
    ''' <summary>
    ''' Repanel script. "plop" then "g" turns plotting off so no window opens. Each empty line
    ''' leaves a submenu, so the number of blank lines sets which menu the next command reaches. The
    ''' profile is saved back over its own temp file, and "Y" confirms the overwrite.
    ''' </summary>
    Private Function GenereCommandesConstruitFichierProfil() As String
        Dim RetourFonction As String = ""
        RetourFonction += "load " & NomFichierProfil & ExtensionFichiersTempCxp & vbCrLf
        RetourFonction += "plop" & vbCrLf
        RetourFonction += "g" & vbCrLf
        RetourFonction += vbCrLf
        RetourFonction += "ppar" & vbCrLf
        RetourFonction += "n" & vbCrLf
        RetourFonction += Panels & vbCrLf
        RetourFonction += vbCrLf
        RetourFonction += vbCrLf
        RetourFonction += "norm" & vbCrLf
        RetourFonction += "pane" & vbCrLf
        RetourFonction += "gdes" & vbCrLf
        RetourFonction += "gset" & vbCrLf
        RetourFonction += "dero" & vbCrLf
        RetourFonction += vbCrLf
        RetourFonction += "pcop" & vbCrLf
        RetourFonction += "norm" & vbCrLf
        RetourFonction += "save" & vbCrLf
        RetourFonction += NomFichierProfil & ExtensionFichiersTempCxp & vbCrLf
        RetourFonction += "Y" & vbCrLf
        RetourFonction += "quit"
        Return RetourFonction
    End Function
    ''' <summary>
    ''' Loading is enough for xfoil to print the profile name, thickness and camber, which
    ''' RecupCaracProfil reads from the captured output.
    ''' </summary>
    Private Function GenereCommandesLitInfosProfil() As String
        Dim RetourFonction As String = ""
        RetourFonction += "load " & NomFichierProfil & ExtensionFichiersTempCxp & vbCrLf
        RetourFonction += "quit"
        Return RetourFonction
    End Function
    ''' <summary>
    ''' Runs xfoil.exe once: the whole script goes to stdin in one write, stdout is captured until
    ''' end of stream, and the text is saved to ResultatXfoil for the parsers. DoEvents keeps the
    ''' form responsive during the run, so a stop request or tueXfoil can arrive while it is
    ''' waiting. It returns False when xfoil.exe is missing, when it has to be killed after the
    ''' wait, or when an exception is raised.
    ''' </summary>
    Private Function LanceXFoil(ByVal Commandes As String, ByVal Message As String) As Boolean

        Dim RetourFonction As Boolean = False
        IdProcessXfoil = 0

        'On vérifie que xfoil.exe existe sinon on jette la sortie'

        If Not My.Computer.FileSystem.FileExists(FichierXfoil) Then
            MessageBox.Show("xfoil n'a pas été trouvé dans mon répertoire:" & vbCrLf & FichierXfoil & "." & vbCrLf & "Je ne peux pas fonctionner sans lui." & vbCrLf & "Je vais donc me fermer", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return RetourFonction
        End If


        RaiseEvent AfficheControlesXfoil(Message)
        Application.DoEvents()
        ' The previous capture is deleted first, so a parser never reads the last run's text when
        ' this run writes none. A failed delete is ignored.
        If My.Computer.FileSystem.FileExists(ResultatXfoil) Then
            Try
                My.Computer.FileSystem.DeleteFile(ResultatXfoil)
            Catch ex As Exception

            End Try
        End If
        Dim ProcessXfoil As New Process
        Try
            With ProcessXfoil.StartInfo
                .FileName = FichierXfoil
                .UseShellExecute = False
                .RedirectStandardInput = True
                .RedirectStandardOutput = True
                .CreateNoWindow = True
                .WindowStyle = ProcessWindowStyle.Hidden
            End With
            RetourFonction = ProcessXfoil.Start()

            ' The Id lets tueXfoil kill this run from an event handled during DoEvents. Killing
            ' xfoil closes stdout, which ends the read loop.
            IdProcessXfoil = ProcessXfoil.Id
            Application.DoEvents()
            Dim Lecteur As StreamWriter = ProcessXfoil.StandardInput
            ' Closing stdin right after the script gives xfoil an end of input, so a prompt the
            ' script does not answer cannot leave it waiting forever.
            Lecteur.WriteLine(Commandes)
            Lecteur.Close()
            Application.DoEvents()
            Dim TexteRecup As String = ""
            Dim ResultatCmdeXfoil As String = Nothing
            ' Read stdout to the end before calling WaitForExit. If xfoil blocks on a full output
            ' pipe while this side waits for it to exit, neither side can go on.
            Do
                ResultatCmdeXfoil = Nothing

                ResultatCmdeXfoil = ProcessXfoil.StandardOutput.ReadLine

                Application.DoEvents()

                If IsNothing(ResultatCmdeXfoil) Then
                    ProcessXfoil.StandardOutput.BaseStream.Flush()
                    Exit Do
                End If

                TexteRecup += ResultatCmdeXfoil & vbCrLf
                Application.DoEvents()
            Loop
            Application.DoEvents()
            ' 60000 ms is a 60 s limit once stdout has closed. A process still alive after that is
            ' killed.
            ProcessXfoil.WaitForExit(60000)

            If Not (ProcessXfoil.HasExited) Then
                ProcessXfoil.Kill()
                RetourFonction = False
            Else
                RetourFonction = True
            End If

            ProcessXfoil.Close()
            ' 0 means no xfoil is running. tueXfoil relies on this to do nothing between runs.
            IdProcessXfoil = 0
            Application.DoEvents()
            Dim Sauvegarde As New StreamWriter(ResultatXfoil)
            Sauvegarde.Write(TexteRecup)
            Sauvegarde.Close()

        Catch ex As Exception

            MessageBox.Show("xfoil n'a pas pu être exécuté." & vbCrLf & "Erreur: " & ex.Message & vbCrLf & "Je vais donc me fermer.", "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            RetourFonction = False

        End Try
        RaiseEvent CacheControlesXfoil()
        Application.DoEvents()
        Return RetourFonction
    End Function
    ''' <summary>
    ''' Kills the running xfoil by the stored Id. It does nothing when no run is active.
    ''' </summary>
    Public Sub tueXfoil()
        Dim Tempo As New Process
        If Not (IdProcessXfoil = 0) Then
            ' xfoil may have ended on its own before its Id is reset: then there is nothing to kill.
            Try
                Tempo = Process.GetProcessById(IdProcessXfoil)
                Tempo.Kill()
            Catch ex As ArgumentException
            Catch ex As InvalidOperationException
            End Try
        End If
    End Sub
    Public Sub EffaceFichiersTempo()
        If Not (NomFichierProfil = "") Then
            Try
                DeleteFiles(NomFichierProfil)
            Catch ex As Exception
                MessageBox.Show("Impossible de supprimer les fichiers temporaires commençants par " & vbCrLf & NomFichierProfil & vbCrLf & "Dans le dossier de l'application. Il faudra le faire à la main" & vbCrLf & "Erreur: " & ex.Message, "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    Public Sub EffaceFichiersTempo(ByVal AncienFicTempo As String)
        If Not (AncienFicTempo = "") Then
            Try
                DeleteFiles(AncienFicTempo)
            Catch ex As Exception
                MessageBox.Show("Impossible de supprimer les fichiers temporaires commençants par " & vbCrLf & AncienFicTempo & vbCrLf & "Dans le dossier de l'application. Il faudra le faire à la main" & vbCrLf & "Erreur: " & ex.Message, "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Deletes every file that starts with the mask and ends in .tmpcxp in the current directory.
    ''' Temp files are created with relative names, so they are in that same directory. Example:
    ''' mask "tmp_cxp_42" also removes "tmp_cxp_42_resultatxfoil.tmpcxp" and
    ''' "tmp_cxp_42_150000.tmpcxp".
    ''' </summary>
    Private Sub DeleteFiles(ByVal MasqueFic As String)
        Dim Entree = ""
        Try

            Dim FichiersPurger As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            FichiersPurger = My.Computer.FileSystem.GetFiles(".", FileIO.SearchOption.SearchTopLevelOnly, New String() {MasqueFic & "*" & ExtensionFichiersTempCxp})
            For Each Entree In FichiersPurger
                My.Computer.FileSystem.DeleteFile(Entree)
            Next
        Catch ex As Exception
            MessageBox.Show("Impossible de supprimer les fichiers temporaires commençants par " & vbCrLf & MasqueFic & vbCrLf & "Dans le dossier de l'application. Il faudra le faire à la main" & vbCrLf & "Erreur: " & ex.Message, "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Reads name, thickness and camber from the captured output of a load. Fractions of the chord
    ''' become percentages with 2 decimals, for example 0.1234 becomes 12.34. Lines that are not
    ''' found leave their values at 0.
    ''' </summary>
    Private Function RecupCaracProfil() As Boolean
#Region "But: récupération de l'épaisseur et la cambrure du profil courant et le met dans les propriétés correspondante du profil"
        'A faire lancer avant toute création de coordées de profil

        'Entrée: Un nom de fichier profil
        'Sortie : ne retourne rien mais met les caractéristiques dans la zone d'info profil
#End Region

        Dim Resultat As Boolean = False
        Dim EpaisseurProfil As Single 'Stocke l'epaisseur relative du profil
        Dim PositionEpaisseurProfil As Single      'Stocke la position de l'epaisseur  d'un profil
        Dim CambrureProfil As Single 'Stocke la cambrure relative du profil
        Dim PositionCambrureProfil As Single 'Stocke la position de la cambrure d'un profil
        Dim NomProfil As String = ""   'Code le nom du profil
        Dim LigneTexte As String
        Dim Position As Integer 'position d'un caractère dans la chaine de caractères'
        Dim MonFichierReponse As StreamReader = Nothing 'Fichier où il y a les réponses de xfoil
        If LanceXFoil(GenereCommandesLitInfosProfil, "Récupération des caractéristiques du profil") Then
            Try
                MonFichierReponse = File.OpenText(ResultatXfoil)
            Catch ex As Exception
                Return False
            End Try
            While MonFichierReponse.Peek >= 0

                LigneTexte = MonFichierReponse.ReadLine
                LigneTexte = Trim(LigneTexte)
                If Not LigneTexte = "" Then
                    ' The name is taken before the dots become decimal separators.
                    If LigneTexte.Contains("Labeled airfoil file") Then
                        LigneTexte = LTrim(LigneTexte.Remove(0, 30))
                        NomProfil = LigneTexte
                    End If
                    LigneTexte = Replace(LigneTexte, ".", SeparateurDecimal)
                    If LigneTexte.Contains("Max thickness") Then
                        ' Removes the 13-character label and then one more character, leaving
                        ' "value at x = position". Position+6 removes "at x =", which is 6
                        ' characters.
                        LigneTexte = LTrim(LigneTexte.Remove(0, 13))
                        LigneTexte = LTrim(LigneTexte.Remove(0, 1))
                        Position = InStr(LigneTexte, "at") - 1
                        EpaisseurProfil = Trim(Microsoft.VisualBasic.Left(LigneTexte, Position))

                        EpaisseurProfil = Math.Round(EpaisseurProfil * 100, 2)
                        LigneTexte = LTrim(LigneTexte.Remove(0, Position + 6))
                        PositionEpaisseurProfil = LigneTexte
                        PositionEpaisseurProfil = Math.Round(PositionEpaisseurProfil * 100, 2)
                    End If

                    If LigneTexte.Contains("Max camber") Then
                        LigneTexte = LTrim(LigneTexte.Remove(0, 10))
                        LigneTexte = LTrim(LigneTexte.Remove(0, 1))
                        Position = InStr(LigneTexte, "at") - 1
                        CambrureProfil = Trim(Microsoft.VisualBasic.Left(LigneTexte, Position))
                        CambrureProfil = Math.Round(CambrureProfil * 100, 2)
                        LigneTexte = LTrim(LigneTexte.Remove(0, Position + 6))
                        PositionCambrureProfil = LigneTexte
                        PositionCambrureProfil = Math.Round(PositionCambrureProfil * 100, 2)
                        ' Reading stops at the camber line, so the thickness line must come before
                        ' it to be picked up.
                        Exit While
                    End If
                End If

            End While
            MonFichierReponse.Close()
            ' The profile is updated only after the whole file has been read.
            If Not (IsNothing(_Profil)) Then _Profil.Cambrure = CambrureProfil
            If Not (IsNothing(_Profil)) Then _Profil.PositionCambrure = PositionCambrureProfil
            If Not (IsNothing(_Profil)) Then _Profil.Epaisseur = EpaisseurProfil
            If Not (IsNothing(_Profil)) Then _Profil.PositionEpaisseur = PositionEpaisseurProfil
            If Not (IsNothing(_Profil)) Then _Profil.NomProfil = NomProfil
            Resultat = True
        End If


        Return Resultat
    End Function
#End Region

#Region "methodes de calcul des polaires"
    ''' <summary>
    ''' Builds the script for a single operating point at a fixed Re. QuelCoef is "cl" to set the
    ''' lift coefficient or "A" to set the angle. pacc stores the converged point in NomFicPolaire,
    ''' the blank line after it skips the second file name, and pwrt writes the polar with "y" to
    ''' confirm the overwrite.
    ''' </summary>
    Private Function GenereCommandesPolaireUnPoint(ByVal NomFicPolaire As String, ByVal ReEnCours As Double, ByVal QuelCoef As String, ByVal ValeurCoef As Single) As String
#Region "But: programme qui génère les commandes à xfoil pour calculer une polaire à un nodredon et pour un cl"

        'Entrée: ReEnCours -> Le nombre de Re
        'Entrée: QuelCoef -> Quel coefficient on calcule (A,Cl ou Cd)
        'Entrée: ValeurCoef ->valeur du coef si QuelCoef=Cl
#End Region
        Dim RetourFonction As String

        Dim Sre As String
        ' Re goes through CStr with no separator replacement. A whole value such as 150000 prints
        ' with no decimal separator, which is why the span loops round Re to 0 decimals.
        Sre = CStr(ReEnCours)

        Dim SValeurCoef As String
        SValeurCoef = CStr(ValeurCoef)
        ' CStr follows the current culture, for example "2,5" in French, and xfoil needs "2.5".
        SValeurCoef = Replace(SValeurCoef, ",", ".")
        RetourFonction = "load " & NomFichierProfil & ExtensionFichiersTempCxp & vbCrLf
        RetourFonction += "plop" & vbCrLf
        RetourFonction += "g" & vbCrLf
        RetourFonction += "" & vbCrLf
        RetourFonction += "oper" & vbCrLf
        RetourFonction += "type 1" & vbCrLf
        RetourFonction += "vpar" & vbCrLf
        RetourFonction += "n " & NCrit & vbCrLf
        RetourFonction += "vaccel 0" & vbCrLf
        RetourFonction += "" & vbCrLf
        RetourFonction += "re " & Sre & vbCrLf
        RetourFonction += "visc" & vbCrLf
        RetourFonction += "iter 100" & vbCrLf
        RetourFonction += "pacc" & vbCrLf
        RetourFonction += NomFicPolaire & vbCrLf
        RetourFonction += "" & vbCrLf
        RetourFonction += QuelCoef & " " & SValeurCoef & vbCrLf
        RetourFonction += "pwrt" & vbCrLf
        RetourFonction += NomFicPolaire & vbCrLf
        RetourFonction += "y" & vbCrLf
        RetourFonction += "" & vbCrLf
        RetourFonction += "quit"

        Return RetourFonction
    End Function
    ''' <summary>
    ''' ASEQ 6 26 1 steps the angle from 6 to 26 degrees by 1, and RecupCzMax takes the highest
    ''' value found. A CzMax below 6 degrees is outside this sweep.
    ''' </summary>
    Private Function GenereCommandesPolaireCzMax(ByVal NomFicPolaire As String, ByVal ReEnCours As Double) As String
#Region "But: programme qui génère les commandes à xfoil pour calculer une polaire à un nodredon et recherche le Czmax"

        'Entrée: ReEnCours -> Le nombre de Re
        'Entrée: NomFicPolaire -> Recoit le nom des fichiers temporaires créés par xfoil
        'Sortie: String contenant les commandes à X-foil
#End Region
        Dim RetourFonction As String

        Dim Sre As String
        Sre = CStr(ReEnCours)

        RetourFonction = "load " & NomFichierProfil & ExtensionFichiersTempCxp & vbCrLf
        RetourFonction += "plop" & vbCrLf
        RetourFonction += "g" & vbCrLf
        RetourFonction += "" & vbCrLf
        RetourFonction += "oper" & vbCrLf
        RetourFonction += "type 1" & vbCrLf
        RetourFonction += "vpar" & vbCrLf
        RetourFonction += "n " & NCrit & vbCrLf
        RetourFonction += "vaccel 0" & vbCrLf
        RetourFonction += "" & vbCrLf
        RetourFonction += "re " & Sre & vbCrLf
        RetourFonction += "visc" & vbCrLf
        RetourFonction += "iter 100" & vbCrLf
        RetourFonction += "pacc" & vbCrLf
        RetourFonction += NomFicPolaire & vbCrLf
        RetourFonction += "" & vbCrLf
        RetourFonction += "ASEQ 6 26 1" & vbCrLf
        RetourFonction += "psort 1" & vbCrLf
        RetourFonction += "pwrt" & vbCrLf

        RetourFonction += NomFicPolaire & vbCrLf
        RetourFonction += "y" & vbCrLf
        RetourFonction += "" & vbCrLf
        RetourFonction += "quit"

        Return RetourFonction
    End Function
    Private Function CalculCzMaxElliptique(Optional ByVal ReEnPlus As Double = 0) As Boolean
#Region "But: programme calcul le Czmax de l'aile elliptique, la Re en cours a éventuellement pu vouloir augmenter d'une valeur"

        'Entrée: ReEnPlus -> Si 0 prend le Re actuel sinon le re actuel + ReEnPlus
#End Region
        Dim RetourFonction As Boolean = False
        If IsNothing(_AileElliptique) Then Return RetourFonction
        If NomFichierProfil = "" Then Return RetourFonction
        ' The polar file is named after Re. Example: "tmp_cxp_42_150000.tmpcxp". ReEnPlus changes
        ' both Re and the name.
        Dim NomFicPolaire As String = NomFichierProfil & "_" & CStr(_AileElliptique.ReEnCoursCordeMoyenne + ReEnPlus) & ExtensionFichiersTempCxp
        If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
            Try
                My.Computer.FileSystem.DeleteFile(NomFicPolaire)
            Catch ex As Exception

            End Try
        End If

        If LanceXFoil(GenereCommandesPolaireCzMax(NomFicPolaire, _AileElliptique.ReEnCoursCordeMoyenne + ReEnPlus), "Recherche du CzMax Aile elliptique") Then
            _AileElliptique.CzMax = RecupCzMax(NomFicPolaire)
            RetourFonction = True
        End If


        Return RetourFonction
    End Function
    Private Function CalculCzMaxTrapeze(Optional ByVal ReEnPlus As Double = 0) As Boolean
#Region "But: programme calcul le Czmax de l'aile trapeze, la Re en cours a éventuellement pu vouloir augmenter d'une valeur"

        'Entrée: ReEnPlus -> Si 0 prend le Re actuel sinon le re actuel + ReEnPlus
#End Region
        Dim RetourFonction As Boolean = False
        If IsNothing(_AileTrapeze) Then Return RetourFonction
        If NomFichierProfil = "" Then Return RetourFonction
        Dim NomFicPolaire As String = NomFichierProfil & "_" & CStr(_AileTrapeze.ReEnCoursCordeMoyenne + ReEnPlus) & ExtensionFichiersTempCxp
        If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
            Try
                My.Computer.FileSystem.DeleteFile(NomFicPolaire)
            Catch ex As Exception

            End Try
        End If

        If LanceXFoil(GenereCommandesPolaireCzMax(NomFicPolaire, _AileTrapeze.ReEnCoursCordeMoyenne + ReEnPlus), "Recherche du CzMax Aile Trapèze") Then
            _AileTrapeze.CzMax = RecupCzMax(NomFicPolaire)
            RetourFonction = True
        End If

        Return RetourFonction
    End Function

    ''' <summary>
    ''' Skips the 12 header lines and returns the largest value in column 1 over all data rows. It
    ''' returns 99 if the file cannot be opened or a row cannot be read, and 0 if there are no data
    ''' rows. Because the running maximum starts at 0, a negative value is never returned.
    ''' </summary>
    Private Function RecupCzMax(ByVal NomFicPolaire As String) As Single
#Region "But: programme récupère Cz Max"

        'Entrée: Aucun -> on se  basera sur le fichier polaire NomFichierProfil & ReEnCoursCorde& ExtensionFichiersTempCxp
#End Region
        Dim Cz As Single = 0
        Dim LigneSuivante As Integer = 1
        Dim NumerosColonnes() As String
        Dim DelimitateurColonnes() As String = {" "}
        Dim LigneTexte As String
        Dim Temp As Single = 0
        Dim MonFichierPolaire As StreamReader = Nothing 'Fichier de travail
        Try
            MonFichierPolaire = File.OpenText(NomFicPolaire)

        Catch ex As Exception
            MessageBox.Show("Erreur à l'ouverture du fichier polaire." & vbCrLf & NomFicPolaire & vbCrLf & "Erreur: " & ex.Message, "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 99
        End Try

        While MonFichierPolaire.Peek >= 0
            LigneTexte = MonFichierPolaire.ReadLine

            LigneTexte = LTrim(LigneTexte)
            'Deb_note: Il y a 12 lignes à ignorer
            If LigneSuivante > 12 Then
                ' RemoveEmptyEntries merges the runs of spaces that pad the columns, so column 1
                ' is the second number on the line.
                NumerosColonnes = LigneTexte.Split(DelimitateurColonnes, StringSplitOptions.RemoveEmptyEntries)
                Try
                    NumerosColonnes(1) = Replace(NumerosColonnes(1), ".", SeparateurDecimal)
                    Temp = CSng(NumerosColonnes(1))
                    If Temp > Cz Then Cz = Temp
                Catch exinvalid As InvalidCastException
                    MonFichierPolaire.Close()
                    Return 99

                Catch ex As Exception
                    MonFichierPolaire.Close()
                    Return 99

                End Try
                'Fin_Note

            End If

            LigneSuivante += 1
        End While
        MonFichierPolaire.Close()
        Return Cz
    End Function

    ''' <summary>
    ''' Solves at cl = 0. Column 0 gives the zero-lift angle and column 4 gives Cm0. When no point
    ''' is read, both are set to 99.
    ''' </summary>
    Private Function Calculcm0alpha0Elliptique(Optional ByVal ReEnPlus As Double = 0) As Boolean
#Region "Sous programme qui calcule le cm0 et l'alpha0 de l'aile elliptique"

        'note: ajout de Reenplus permet d'ajouter à Re pour ne pas être mis dans la liste des Re déjà calculés

#End Region

        Dim RetourFonction As Boolean = False

        Dim DonneesLues() As Single 'tableau de récupération des données à un point d'une polaire
        If IsNothing(_AileElliptique) Then Return RetourFonction
        If NomFichierProfil = "" Then Return RetourFonction
            Dim NomFicPolaire As String = NomFichierProfil & "_" & CStr(_AileElliptique.ReEnCoursCordeMoyenne + ReEnPlus) & ExtensionFichiersTempCxp
            If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
                Try
                    My.Computer.FileSystem.DeleteFile(NomFicPolaire)
                Catch ex As Exception

                End Try
            End If

        If LanceXFoil(GenereCommandesPolaireUnPoint(NomFicPolaire, _AileElliptique.ReEnCoursCordeMoyenne + ReEnPlus, "cl", 0), "Recherche de cm0 et alpha0 Aile elliptique") Then
            DonneesLues = RecupUnPointPolaire(NomFicPolaire)
            If DonneesLues Is Nothing Then
                _AileElliptique.Cm0 = 99
                _AileElliptique.alpha0 = 99
                RetourFonction = False
            Else
                _AileElliptique.Cm0 = DonneesLues(4)
                _AileElliptique.alpha0 = DonneesLues(0)
                RetourFonction = True
            End If
        End If
        Return RetourFonction
    End Function

    ''' <summary>
    ''' Solves at CzProfil and takes column 0 as alpha, column 2 as Cx and column 4 as Cm. When no
    ''' point is read, all three are set to 99.
    ''' </summary>
    Private Function CalculcmalphacxElliptique(Optional ByVal ReEnPlus As Double = 0) As Boolean
#Region "Sous programme qui calcule le cm, le cx et l'angle à la portance nulle de l'aile elliptique"

        'note: ajout de Reenplus permet d'ajouter à Re pour ne pas être mis dans la liste des Re déjà calculés

#End Region
        Dim RetourFonction As Boolean = False
        Dim DonneesLues() As Single 'tableau de récupération des données à un point d'une polaire
        If IsNothing(_AileElliptique) Then Return RetourFonction
            If NomFichierProfil = "" Then Return RetourFonction
            Dim NomFicPolaire As String = NomFichierProfil & "_" & CStr(_AileElliptique.ReEnCoursCordeMoyenne + ReEnPlus) & ExtensionFichiersTempCxp
            If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
                Try
                    My.Computer.FileSystem.DeleteFile(NomFicPolaire)
                Catch ex As Exception

                End Try
            End If

            If LanceXFoil(GenereCommandesPolaireUnPoint(NomFicPolaire, _AileElliptique.ReEnCoursCordeMoyenne + ReEnPlus, "cl", _AileElliptique.CzProfil), "Recherche de cm, cx et alpha Aile elliptique") Then
            DonneesLues = RecupUnPointPolaire(NomFicPolaire)
            If DonneesLues Is Nothing Then
                _AileElliptique.Cm = 99
                _AileElliptique.alpha = 99
                _AileElliptique.Cx = 99
                RetourFonction = False
            Else
                _AileElliptique.Cm = DonneesLues(4)
                _AileElliptique.alpha = DonneesLues(0)
                _AileElliptique.Cx = DonneesLues(2)
                RetourFonction = True
            End If
        End If
        Return RetourFonction
    End Function
    Private Function Calculcm0alpha0Trapeze(Optional ByVal ReEnPlus As Double = 0) As Boolean
#Region "Sous programme qui calcule le cm0 et l'alpha0 de l'aile Trapeze"
        'L'angle plus est inutile mais laissér pour etre à l'identique avec elliptique
        'note: ajout de Reenplus permet d'ajouter à Re pour ne pas être mis dans la liste des Re déjà calculés

#End Region

        Dim RetourFonction As Boolean = False

        Dim DonneesLues() As Single 'tableau de récupération des données à un point d'une polaire
        If IsNothing(_AileTrapeze) Then Return RetourFonction
            If NomFichierProfil = "" Then Return RetourFonction
            Dim NomFicPolaire As String = NomFichierProfil & "_" & CStr(_AileTrapeze.ReEnCoursCordeMoyenne + ReEnPlus) & ExtensionFichiersTempCxp
            If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
                Try
                    My.Computer.FileSystem.DeleteFile(NomFicPolaire)
                Catch ex As Exception

                End Try
            End If

            If LanceXFoil(GenereCommandesPolaireUnPoint(NomFicPolaire, _AileTrapeze.ReEnCoursCordeMoyenne + ReEnPlus, "cl", 0), "Recherche de cm0 et alpha0 Aile Trapèze") Then
            DonneesLues = RecupUnPointPolaire(NomFicPolaire)
            If DonneesLues Is Nothing Then
                _AileTrapeze.Cm0 = 99
                _AileTrapeze.alpha0 = 99
                RetourFonction = False
            Else
                _AileTrapeze.Cm0 = DonneesLues(4)
                _AileTrapeze.alpha0 = DonneesLues(0)
                RetourFonction = True
            End If
        End If
        Return RetourFonction
    End Function

    Private Function CalculcmalphacxTrapeze(Optional ByVal ReEnPlus As Double = 0) As Boolean
#Region "Sous programme qui calcule le cm,cx et l'angle à la portance nulle de l'aile trapeze"

        'note: ajout de Reenplus permet d'ajouter à Re pour ne pas être mis dans la liste des Re déjà calculés

#End Region
        Dim RetourFonction As Boolean = False
        Dim DonneesLues() As Single 'tableau de récupération des données à un point d'une polaire
        If IsNothing(_AileTrapeze) Then Return RetourFonction
            If NomFichierProfil = "" Then Return RetourFonction
            Dim NomFicPolaire As String = NomFichierProfil & "_" & CStr(_AileTrapeze.ReEnCoursCordeMoyenne + ReEnPlus) & ExtensionFichiersTempCxp
            If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
                Try
                    My.Computer.FileSystem.DeleteFile(NomFicPolaire)
                Catch ex As Exception

                End Try
            End If

            If LanceXFoil(GenereCommandesPolaireUnPoint(NomFicPolaire, _AileTrapeze.ReEnCoursCordeMoyenne + ReEnPlus, "cl", _AileTrapeze.CzProfil), "Recherche de cm, cx et alpha Aile Trapèze") Then
            DonneesLues = RecupUnPointPolaire(NomFicPolaire)
            If DonneesLues Is Nothing Then
                _AileTrapeze.Cm = 99
                _AileTrapeze.alpha = 99
                _AileTrapeze.Cx = 99
                RetourFonction = False
            Else
                _AileTrapeze.Cm = DonneesLues(4)
                _AileTrapeze.alpha = DonneesLues(0)
                _AileTrapeze.Cx = DonneesLues(2)
                RetourFonction = True
            End If
        End If
        Return RetourFonction
    End Function
    Private Function RecupUnPointPolaire(ByVal NomFicPolaire As String) As Single()
#Region "But: programme qui renvoie les valeurs du 13ème point d'une polaire issue de son nom"

        'Entrée: aucun -> on se  basera sur le fichier polaire NomFichierProfil & ReEnCoursCorde& ExtensionFichiersTempCxp
#End Region
        Dim Texte As String 'texte d 'une ligne
        Dim LigneSuivante As Integer = 1 'ligne suivante à lire
        Dim NumerosColonnes(7) As String
        Dim Valeurs(7) As Single
        Dim MonFichierPolaire As StreamReader = Nothing 'Fichier de travail
        Try
            MonFichierPolaire = File.OpenText(NomFicPolaire)

        Catch ex As Exception
            MessageBox.Show("Erreur à l'ouverture du fichier polaire." & vbCrLf & NomFicPolaire & vbCrLf & "Erreur: " & ex.Message, "Attention", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End Try

        Texte = MonFichierPolaire.ReadLine
        While LigneSuivante <> 13
            Texte = MonFichierPolaire.ReadLine
            LigneSuivante += 1
        End While
        MonFichierPolaire.Close()

        If Not Texte = Nothing Then
            LigneSuivante = 0
            Dim iPremierEspace As Integer 'Premier espace d'une ligne
            Do
                Texte = LTrim(Texte)
                ' Each column is the text up to the next space. A token with no space after it
                ' gives an empty string, which fails to parse and becomes 99, as do "NaN" and any
                ' other unreadable value.
                iPremierEspace = InStr(Texte, " ")
                NumerosColonnes(LigneSuivante) = Microsoft.VisualBasic.Left(Texte, iPremierEspace)
                NumerosColonnes(LigneSuivante) = Replace(NumerosColonnes(LigneSuivante), ".", SeparateurDecimal)
                NumerosColonnes(LigneSuivante) = LTrim(NumerosColonnes(LigneSuivante))
                NumerosColonnes(LigneSuivante) = RTrim(NumerosColonnes(LigneSuivante))

                If Not UCase(NumerosColonnes(LigneSuivante)) = "NAN" Then
                    Try
                        Valeurs(LigneSuivante) = Single.Parse(NumerosColonnes(LigneSuivante))
                    Catch ex As Exception
                        Valeurs(LigneSuivante) = 99
                    End Try
                Else
                    Valeurs(LigneSuivante) = 99
                End If

                Texte = Microsoft.VisualBasic.Right(Texte, Len(Texte) - iPremierEspace)
                LigneSuivante += 1

            Loop Until (LigneSuivante) > 7
        Else
            Return Nothing
        End If

        Return Valeurs
    End Function

    ''' <summary>
    ''' Sweeps the angle from −15 to 15 degrees in 0.5 steps, which is 61 xfoil runs, each with its
    ''' own polar file that is deleted after it is read. Column 2 goes to X and column 1 to Y. The
    ''' array grows from index 0, so callers set it to Nothing first.
    ''' </summary>
    Private Function CalculPolaireElliptique(ByVal ReEnCours As Double, ByVal NomReCorde As String, ByRef TableauPointAile() As PointF) As Boolean
#Region "But: programme qui calcule une polaire pour une nombre de Re de l'aile elliptique"

        'Entrée: ReEnCours -> le nodredon en cours
        'Entrée: ReCorde -> le nom de la partie du tableau de résultat ("ReMoy" ou "ReSau" ou "ReEmp")
        'Sortie: tableau de points dans TableauPointAile
#End Region

        'On cree un tabelau de valeurs propore à cette valeur de Re

        If NomFichierProfil = "" Then Return False
        Dim DonneesLues(7) As Single
        Dim Alpha As Single = 0
        Dim Cz As Single = 0
        Dim i As Integer = 0
        Dim SAlpha As String = ""
        Dim Incidence As Single = 0
        Dim NomFicPolaire As String = ""
        Incidence = -15

        Do
            SAlpha = CStr(Incidence)
            SAlpha = Replace(SAlpha, ",", ".")
            ' Example file name: "tmp_cxp_42_150000_-2.5.tmpcxp". The angle in the name and in the
            ' command both have the comma replaced.
            NomFicPolaire = NomFichierProfil & "_" & CStr(ReEnCours) & "_" & SAlpha & ExtensionFichiersTempCxp
            If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
                Try
                    My.Computer.FileSystem.DeleteFile(NomFicPolaire)
                Catch ex As Exception

                End Try
            End If
            If LanceXFoil(GenereCommandesPolaireUnPoint(NomFicPolaire, ReEnCours, "A", Incidence), "Polaire " & NomReCorde & " Aile elliptique - alpha = " & SAlpha) Then
                DonneesLues = RecupUnPointPolaire(NomFicPolaire)
                If Not IsNothing(DonneesLues) Then
                    Alpha = DonneesLues(1)
                    Cz = DonneesLues(2)
                    If Not Cz = 0 Then
                        ReDim Preserve TableauPointAile(i)

                        TableauPointAile(i).X = Cz
                        TableauPointAile(i).Y = Alpha
                        i += 1
                        RaiseEvent DessinePolairesElliptique()
                        Application.DoEvents()
                    End If
                End If
            End If
            If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
                Try
                    My.Computer.FileSystem.DeleteFile(NomFicPolaire)
                Catch ex As Exception

                End Try
            End If

            ' Stopping returns False and clears the flag, so the next calculation starts normally.
            If StopCalculs Then
                StopCalculs = False
                Return False
            End If
            Incidence += 0.5

        Loop Until Incidence > 15.1F
        Return True

    End Function

    Private Function CalculPolaireTrapeze(ByVal ReEnCours As Double, ByVal ReCorde As String, ByRef TableauPointAile() As PointF) As Boolean
#Region "But: programme qui calcule une polaire pour une nombre de Re de l'aile trapèze"

        'Entrée: ReEnCours -> le nodredon en cours'
        'Sortie: tableau de points dans TableauPointAile
#End Region

        'On cree un tabelau de valeurs propore à cette valeur de Re

        If NomFichierProfil = "" Then Return False
        Dim DonneesLues(7) As Single
        Dim Alpha As Single = 0
        Dim Cz As Single = 0
        Dim i As Integer = 0
        Dim SAlpha As String = ""
        Dim Incidence As Single = 0
        Dim NomFicPolaire As String = ""
        Incidence = -15
        Do
            SAlpha = CStr(Incidence)
            SAlpha = Replace(SAlpha, ",", ".")
            NomFicPolaire = NomFichierProfil & "_" & CStr(ReEnCours) & "_" & SAlpha & ExtensionFichiersTempCxp
            If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
                Try
                    My.Computer.FileSystem.DeleteFile(NomFicPolaire)
                Catch ex As Exception

                End Try
            End If
            If LanceXFoil(GenereCommandesPolaireUnPoint(NomFicPolaire, ReEnCours, "A", Incidence), "Polaire " & ReCorde & " Aile trapèze - alpha = " & SAlpha) Then
                DonneesLues = RecupUnPointPolaire(NomFicPolaire)
                If Not IsNothing(DonneesLues) Then
                    Alpha = DonneesLues(1)
                    Cz = DonneesLues(2)
                    If Not Cz = 0 Then
                        ReDim Preserve TableauPointAile(i)

                        TableauPointAile(i).X = Cz
                        TableauPointAile(i).Y = Alpha
                        i += 1
                        RaiseEvent DessinePolairesTrapeze()
                        Application.DoEvents()
                    End If
                End If
            End If
            If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
                Try
                    My.Computer.FileSystem.DeleteFile(NomFicPolaire)
                Catch ex As Exception

                End Try
            End If
            If StopCalculs Then
                StopCalculs = False
                Return False
            End If
            Incidence += 0.5

        Loop Until Incidence > 15.1F
        Return True

    End Function

    ''' <summary>
    ''' Both curves are cleared and the event is raised, so the chart empties before new points
    ''' arrive. When the mean and root Re are equal, the root polar is copied into a separate array,
    ''' which saves 61 runs. The root polar is computed only if the mean polar was not stopped.
    ''' </summary>
    Public Sub CalculPolairesElliptique()
    
        If IsNothing(_AileElliptique) Then Exit Sub
        If NomFichierProfil = "" Then Exit Sub

        _AileElliptique.PointsPolaireReMoy = Nothing
        _AileElliptique.PointsPolaireReEmp = Nothing
        RaiseEvent DessinePolairesElliptique()
        Application.DoEvents()
        If CalculPolaireElliptique(_AileElliptique.ReEnCoursCordeMoyenne, "ReMoy", _AileElliptique.PointsPolaireReMoy) Then
            If _AileElliptique.ReEnCoursCordeMoyenne = _AileElliptique.ReEnCoursCordeEmplanture Then
                ' With no point in the mean polar there is nothing to copy.
                If Not IsNothing(_AileElliptique.PointsPolaireReMoy) Then
                    ReDim _AileElliptique.PointsPolaireReEmp(_AileElliptique.PointsPolaireReMoy.Length - 1)
                    _AileElliptique.PointsPolaireReMoy.CopyTo(_AileElliptique.PointsPolaireReEmp, 0)
                End If
                RaiseEvent DessinePolairesElliptique()
                Application.DoEvents()
                Exit Sub
            End If
            If Not CalculPolaireElliptique(_AileElliptique.ReEnCoursCordeEmplanture, "ReEmp", _AileElliptique.PointsPolaireReEmp) Then
                    Exit Sub
            End If

        End If


    End Sub
    ''' <summary>
    ''' Same as the elliptic case, plus the tip Re. A stop during the root polar skips the tip. The
    ''' tip is copied from the mean polar when the two Re are equal.
    ''' </summary>
    Public Sub CalculPolairesTrapeze()


        If IsNothing(_AileTrapeze) Then Exit Sub
        If NomFichierProfil = "" Then Exit Sub


        _AileTrapeze.PointsPolaireReMoy = Nothing
        _AileTrapeze.PointsPolaireReEmp = Nothing
        RaiseEvent DessinePolairesTrapeze()
        Application.DoEvents()
        If CalculPolaireTrapeze(_AileTrapeze.ReEnCoursCordeMoyenne, "ReMoy", _AileTrapeze.PointsPolaireReMoy) Then
            If _AileTrapeze.ReEnCoursCordeMoyenne = _AileTrapeze.ReEnCoursCordeEmplanture Then
                If Not IsNothing(_AileTrapeze.PointsPolaireReMoy) Then
                    ReDim _AileTrapeze.PointsPolaireReEmp(_AileTrapeze.PointsPolaireReMoy.Length - 1)
                    _AileTrapeze.PointsPolaireReMoy.CopyTo(_AileTrapeze.PointsPolaireReEmp, 0)
                End If
                RaiseEvent DessinePolairesTrapeze()
                Application.DoEvents()
            Else
                If Not CalculPolaireTrapeze(_AileTrapeze.ReEnCoursCordeEmplanture, "ReEmp", _AileTrapeze.PointsPolaireReEmp) Then
                    Exit Sub
                End If
            End If
            If _AileTrapeze.ReEnCoursCordeMoyenne = _AileTrapeze.ReEnCoursCordeSaumon Then
                If Not IsNothing(_AileTrapeze.PointsPolaireReMoy) Then
                    ReDim _AileTrapeze.PointsPolaireReSau(_AileTrapeze.PointsPolaireReMoy.Length - 1)
                    _AileTrapeze.PointsPolaireReMoy.CopyTo(_AileTrapeze.PointsPolaireReSau, 0)
                End If
                RaiseEvent DessinePolairesTrapeze()
                Application.DoEvents()
                Exit Sub
            End If
            If Not CalculPolaireTrapeze(_AileTrapeze.ReEnCoursCordeSaumon, "ReSau", _AileTrapeze.PointsPolaireReSau) Then
                Exit Sub
            End If

        End If


    End Sub

#End Region


#Region "methodes de calcul de la répartition des Cz en envergure"
    ''' <summary>
    ''' Computes only the distributions that are still Nothing. Both wings must be assigned, because
    ''' their arrays are read here before the per-wing Nothing checks.
    ''' </summary>
    Public Sub CalculRepartitionsCz()


        If IsNothing(_AileElliptique.PointsRepartitionCz) Then
            CalculRepartitionCzElliptique()
        End If

        If IsNothing(_AileTrapeze.PointsRepartitionCz) Then
            CalculRepartitionCzTrapeze()
        End If

    End Sub

    Public Sub CalculRepartitionCzElliptique()

        If IsNothing(_AileElliptique) Then Exit Sub
        If NomFichierProfil = "" Then Exit Sub
        ' 99 means alpha has not been computed. The angle found here is then used at every span
        ' station.
        If _AileElliptique.alpha = 99 Then
            'NOTE: Attention mettre 20 à 2000d digit près, va générer un alpha faux, quand on commencera à réduire la corde. 
            'c'est pour cela que l'on regarde si cela va changer quelque chose entre 2000 et 0, et que l'on reste sur 2000 si cela ne change rien.

            If Not CalculcmalphacxElliptique(0) Then
                CalculcmalphacxElliptique(2000)
            End If
        End If
        RaiseEvent DessineRepartitionCzElliptique()
        Application.DoEvents()

        CalculRepartitionCzElliptique(_AileElliptique.PointsRepartitionCz)
    End Sub
    Public Sub CalculRepartitionCzTrapeze()


        If IsNothing(_AileTrapeze) Then Exit Sub
        If NomFichierProfil = "" Then Exit Sub
        If _AileTrapeze.alpha = 99 Then
            'NOTE: Attention mettre 20 à 2000d digit près, va générer un alpha faux, quand on commencera à réduire la corde. 
            'c'est pour cela que l'on regarde si cela va changer quelque chose entre 2000 et 0, et que l'on reste sur 2000 si cela ne change rien.

            If Not CalculcmalphacxTrapeze(0) Then
                CalculcmalphacxTrapeze(2000)
            End If
        End If
        RaiseEvent DessineRepartitionCzTrapeze()
        Application.DoEvents()
        CalculRepartitionCzTrapeze(_AileTrapeze.PointsRepartitionCz)

    End Sub

    ''' <summary>
    ''' Computes the lift at span stations for the fixed angle _AileElliptique.alpha. Each station
    ''' uses the Re of the local elliptic chord c = Cemp·√(1 − x²/b²). Example: root chord 200 at 60
    ''' % of the half span gives √(1 − 0.36) = 0.8, so a chord of 160. Points are added to the ByRef
    ''' array by ReDim Preserve, starting at index 0.
    ''' </summary>
    Private Function CalculRepartitionCzElliptique(ByRef TableauPointPortance() As PointF) As Boolean
#Region "But: programme qui calcule la portance en chaque point de l'envergure pour un cliuniforme aile elliptique"

        'Entrée: Un jeu de données considéré comme vrai => ReEnCours,Czmax,alpha et alpha0
        'Sortie: tableau de points dans TableauPointAile
#End Region

        'On cree un tabelau de valeurs propore à cette valeur de Re

        If NomFichierProfil = "" Then Return False
        Dim DonneesLues(7) As Single
        Dim ClPointEnCours As Single = 0
        Dim NbreDePoint As Integer = 0
        Dim AlphaEnCours As Double = 0
        Dim DemiEnvergure As Double = _AileElliptique.Envergure / 2
        Dim xPointEnCours As Single = 0
        Dim PasCalcul As Single = 10
        Dim EnvergureAnalysee As Single = 0
        Dim NomFicPolaire As String = ""
        Dim ReEnCours As Double = 0
        Do Until EnvergureAnalysee > 100

            ' Stations in percent of the half span are 0, 10 … 90, then 95 to 99 by 1, then 99.5
            ' and 100, which makes 17 stations. The exact = tests work because every sum stays a
            ' whole or half number, which Single holds exactly.
            If EnvergureAnalysee = 90 Then PasCalcul = 5
            If EnvergureAnalysee = 95 Then PasCalcul = 1
            If EnvergureAnalysee = 99 Then PasCalcul = 0.5
            xPointEnCours = Math.Round(DemiEnvergure * EnvergureAnalysee / 100, 3)


            'AlphaEnCours s'appelle en fait Corde, c'est pour être clair et pouvoir réutiliser la sous-fonction de calcul des polaires de chaque aile.
            AlphaEnCours = _AileElliptique.CordeEmplanture * Math.Sqrt(1 - xPointEnCours ^ 2 / DemiEnvergure ^ 2)
            ' Rounding Re to 0 decimals keeps the file name and the "re" command free of a decimal
            ' separator.
            ReEnCours = Math.Round(_AileElliptique.CoefRe * _AileElliptique.VitesseEnPalier * AlphaEnCours / 1000, 0)

            'on en profite pour supprimer le fichier temporaire index par Re si il existe

            NomFicPolaire = NomFichierProfil & "_" & CStr(ReEnCours) & ExtensionFichiersTempCxp
            If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
                Try
                    My.Computer.FileSystem.DeleteFile(NomFicPolaire)
                Catch ex As Exception

                End Try
            End If
            ' At 100 % the elliptic chord is 0, so Re is 0 and the station is skipped along with
            ' its stop check.
            If Not (ReEnCours = 0) Then
                If LanceXFoil(GenereCommandesPolaireUnPoint(NomFicPolaire, ReEnCours, "A", _AileElliptique.alpha), "Répartition de portance aile elliptique") Then
                    DonneesLues = RecupUnPointPolaire(NomFicPolaire)
                    If Not IsNothing(DonneesLues) Then
                        ClPointEnCours = DonneesLues(1)
                        ' A station whose column 1 reads 0 is left out, so the X values can have
                        ' gaps.
                        If ClPointEnCours <> 0 Then
                            ReDim Preserve TableauPointPortance(NbreDePoint)
                            TableauPointPortance(NbreDePoint).X = EnvergureAnalysee
                            TableauPointPortance(NbreDePoint).Y = ClPointEnCours
                            ' The lift of the station: local Cz times local chord over the mean chord.
                            ReDim Preserve _AileElliptique.PointsRepartitionPortance(NbreDePoint)
                            _AileElliptique.PointsRepartitionPortance(NbreDePoint) = New PointF(EnvergureAnalysee, ClPointEnCours * AlphaEnCours / _AileElliptique.CordeMoyenne)
                            NbreDePoint += 1
                            RaiseEvent DessineRepartitionCzElliptique()
                            Application.DoEvents()
                        End If
                    End If
                End If


                If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
                    Try
                        My.Computer.FileSystem.DeleteFile(NomFicPolaire)
                    Catch ex As Exception

                    End Try
                End If

                If StopCalculs Then
                    StopCalculs = False
                    Return False
                End If
            End If
            EnvergureAnalysee += PasCalcul

        Loop

        Return True

    End Function

    Private Function CalculRepartitionCzTrapeze(ByRef TableauPointPortance() As PointF) As Boolean
#Region "But: programme qui calcule la portance en chaque point de l'envergure pour un cliuniforme aile trapèze"

        'Entrée: Un jeu de données considéré comme vrai => ReEnCours,Czmax,alpha et alpha0
        'Sortie: tableau de points dans TableauPointAile
#End Region

        'On cree un tabelau de valeurs propore à cette valeur de Re

        If NomFichierProfil = "" Then Return False
        Dim DonneesLues(7) As Single
        Dim ClPointEnCours As Single = 0
        Dim NbreDePoint As Integer = 0
        Dim AlphaEnCours As Double = 0
        Dim DemiEnvergure As Double = _AileTrapeze.Envergure / 2
        Dim xPointEnCours As Single = 0
        Dim PasCalcul As Single = 10
        Dim EnvergureAnalysee As Single = 0
        Dim NomFicPolaire As String = ""
        Dim ReEnCours As Double = 0
        Do Until EnvergureAnalysee > 100


            If EnvergureAnalysee = 90 Then PasCalcul = 5
            If EnvergureAnalysee = 95 Then PasCalcul = 1
            If EnvergureAnalysee = 99 Then PasCalcul = 0.5
            xPointEnCours = Math.Round(DemiEnvergure * EnvergureAnalysee / 100, 3)

            ' Linear taper from root to tip: c = Cemp + (Csau − Cemp)·x/b. Example: root 250 and
            ' tip 150 at 50 % of the half span give a chord of 200.
            AlphaEnCours = (_AileTrapeze.CordeSaumon - _AileTrapeze.CordeEmplanture) / DemiEnvergure * xPointEnCours + _AileTrapeze.CordeEmplanture

            ReEnCours = Math.Round(_AileTrapeze.CoefRe * _AileTrapeze.VitesseEnPalier * AlphaEnCours / 1000, 0)
            'on en profite pour supprimer le fichier temporaire index par Re si il existe

            NomFicPolaire = NomFichierProfil & "_" & CStr(ReEnCours) & ExtensionFichiersTempCxp
            If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
                Try
                    My.Computer.FileSystem.DeleteFile(NomFicPolaire)
                Catch ex As Exception

                End Try
            End If
            If Not (ReEnCours = 0) Then

                If LanceXFoil(GenereCommandesPolaireUnPoint(NomFicPolaire, ReEnCours, "A", _AileTrapeze.alpha), "Répartition de portance aile trapèze") Then
                    DonneesLues = RecupUnPointPolaire(NomFicPolaire)
                    If Not IsNothing(DonneesLues) Then
                        ClPointEnCours = DonneesLues(1)
                        If ClPointEnCours <> 0 Then
                            ReDim Preserve TableauPointPortance(NbreDePoint)
                            TableauPointPortance(NbreDePoint).X = EnvergureAnalysee
                            TableauPointPortance(NbreDePoint).Y = ClPointEnCours
                            ' The lift of the station: local Cz times local chord over the mean chord.
                            ReDim Preserve _AileTrapeze.PointsRepartitionPortance(NbreDePoint)
                            _AileTrapeze.PointsRepartitionPortance(NbreDePoint) = New PointF(EnvergureAnalysee, ClPointEnCours * AlphaEnCours / _AileTrapeze.CordeMoyenne)
                            NbreDePoint += 1
                            RaiseEvent DessineRepartitionCzTrapeze()
                            Application.DoEvents()
                        End If
                    End If
                End If
                If My.Computer.FileSystem.FileExists(NomFicPolaire) Then
                    Try
                        My.Computer.FileSystem.DeleteFile(NomFicPolaire)
                    Catch ex As Exception

                    End Try
                End If

                If StopCalculs Then
                    StopCalculs = False
                    Return False
                End If

            End If
            EnvergureAnalysee += PasCalcul
        Loop

        Return True

    End Function
#End Region


#Region "methodes de calcul des coefficients aérodynamiques"
    ''' <summary>
    ''' Each step is retried once at Re + 5000 if the first xfoil launch fails. A second failure
    ''' leaves the 99 markers. Stop is checked between steps but not reset.
    ''' </summary>
    Public Sub CalculCoefsAiles()


        CalculCoefsUtilesAiles()

        If StopCalculs Then Exit Sub
        If Not Calculcm0alpha0Elliptique(0) Then
            Calculcm0alpha0Elliptique(5000)
        End If
        If StopCalculs Then Exit Sub
        If Not Calculcm0alpha0Trapeze(0) Then
            Calculcm0alpha0Trapeze(5000)
        End If

        If StopCalculs Then Exit Sub
        If Not CalculCzMaxElliptique() Then
            CalculCzMaxElliptique(5000)
        End If
        If StopCalculs Then Exit Sub
        If Not CalculCzMaxTrapeze() Then
            CalculCzMaxTrapeze(5000)
        End If
    End Sub
    Public Sub CalculCoefsUtilesAiles()

        ' Computes only Cm, alpha and Cx at the current CzProfil, which is what the search loops
        ' need at each step.
        If Not CalculcmalphacxElliptique(0) Then
            CalculcmalphacxElliptique(5000)
        End If
        If Not CalculcmalphacxTrapeze(0) Then
            CalculcmalphacxTrapeze(5000)
        End If
        
    End Sub
    ''' <summary>
    ''' Sweeps the trapeze wing's aspect ratio from LimiteBasse up to 38 in steps of 0.1 and keeps
    ''' the best finesse. LimiteBasse is raised to 3 if lower. The elliptic wing follows the trapeze
    ''' wing's aspect ratio but is recomputed only when CalculFinal is set.
    ''' </summary>
    Public Sub CalculAOptCzManuel(Optional ByVal LimiteBasse As Double = 3, Optional ByVal LimiteCompteur As Integer = 20, Optional ByVal CalculFinal As Boolean = True)
        '-LimiteBasse défini en gros l'allongement le trop bas que l'on juge tétu à calculer

        'Cette procedure travaille sur l'allongement _AileTrapeze.Allompnement
        If LimiteBasse < 3 Then LimiteBasse = 3


        'l'allongement max est fixé à 38. Si le calcul a encore une finesse > à FinesseMaxTrouvée alors c'est que le maxi n'a pas été atteetouché
        'Allongement simule l'allongement.
        'FinesseMax reprend la finesse maxi
        'Le compteur sert à arreter le calcul si cela fait LimiteCompteur fois que la finesse ne s'améliore pas.
        Dim Allongement As Single = 38
        ' This variable holds the aspect ratio under test, not a finesse. Rounding to 1 decimal at
        ' each step stops drift building up in the sum of 0.1 steps.
        Dim FinesseEnCours As Double = LimiteBasse
        ' Exits once Compteur passes LimiteCompteur. With 20, that means 20 tenths, or 2.0 of
        ' aspect ratio, without a gain past the best.
        Dim Compteur As Integer = 0

        ' If no step improves on it, the result stays at LimiteBasse with the current CzAile.
        _AileTrapeze.AllongementOpt = LimiteBasse
        _AileTrapeze.CzAileOpt = _AileTrapeze.CzAile

        Dim FinesseRecueElliptique As Single = 0
        Dim FinesseRecueTrapeze As Single = 0
        _AileTrapeze.FinesseOpt = 0
        'on part du principe que l'allongement optimal est le plus petit connu mais on peut tester des plus petits

        Do Until FinesseEnCours > Allongement
            If Compteur > LimiteCompteur Then Exit Do

            _AileTrapeze.Cx = 99
            _AileElliptique.Cx = 99
            _AileTrapeze.Allongement = FinesseEnCours
            _AileElliptique.Allongement = FinesseEnCours
            If Not CalculcmalphacxTrapeze(0) Then
                CalculcmalphacxTrapeze(5000)
            End If

            'Si la finesse a été trouvée alors on lui met à jour car la finesse peut s'améliorer pour Cz trop bas.
            If _AileTrapeze.Finesse <> 99 Then
                FinesseRecueTrapeze = _AileTrapeze.Finesse
            End If

            'Si la finesse maxi trouvée est meilleure alors on la garde
            'et on supprime le compteur

            If FinesseRecueTrapeze >= _AileTrapeze.FinesseOpt Then
                _AileTrapeze.FinesseOpt = FinesseRecueTrapeze
                _AileTrapeze.AllongementOpt = FinesseEnCours
                _AileTrapeze.TauxChuteOpt = _AileTrapeze.TauxChute
                Compteur = 0
            End If

            'on affiche
            RaiseEvent AfficheGeometrieEnCours()


            'on verifie que l'on a pas une demande d'arret des calculs
            If StopCalculs Then Exit Do


            'Le pas de l'allongement est de 0.1

            FinesseEnCours = Math.Round(FinesseEnCours + 0.1, 1)
            'on ajoute 1 au compteur
            Compteur += 1
        Loop


        'Attention si la variable CalculFinal = Faux alors c'est que l'on boucle via la procedure Calcul Finesse auto
        'dans ce cas on ne recalcule pas les coefs de l'aile elliptique
        _AileTrapeze.Cx = 99
        _AileElliptique.Cx = 99

        ' Both wings are left at the best aspect ratio found and recomputed there.
        _AileTrapeze.Allongement = _AileTrapeze.AllongementOpt
        _AileElliptique.Allongement = _AileTrapeze.AllongementOpt
        If Not CalculcmalphacxTrapeze(0) Then
            CalculcmalphacxTrapeze(5000)
        End If
        If CalculFinal Then
            If CalculFinal Then
                If Not CalculcmalphacxElliptique(0) Then
                    CalculcmalphacxElliptique(5000)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sweeps CzAile from 0.01 up to 1 in steps of 0.01 at a fixed aspect ratio, for the trapeze
    ''' wing only. It ends after 40 steps in a row without a gain. The step is not rounded, so
    ''' CzAileOpt may carry binary rounding error.
    ''' </summary>
    Public Sub CalculCzOptAManuel()
        'l'absis de recherche est CzAile. Le pas de recherche est de 0.01
        'Le compteur sert à arreter le calcul si cela fait 40 fois que la finesse ne s'améliore pas.

        Dim AbscisRecherche As Double = 0.01
        Dim CzAileRecherche As Double = AbscisRecherche
        Dim Compteur As Integer = 0

        _AileTrapeze.CzAileOpt = 0
        _AileTrapeze.AllongementOpt = _AileTrapeze.Allongement
        Dim FinesseEnCours As Single = 0
        _AileTrapeze.FinesseOpt = 0

        Do Until CzAileRecherche > 1
            If Compteur > 40 Then Exit Do

            _AileTrapeze.Cx = 99
            _AileElliptique.Cx = 99
            _AileTrapeze.CzAile = CzAileRecherche
            _AileElliptique.CzAile = CzAileRecherche
            If Not CalculcmalphacxTrapeze(0) Then
                CalculcmalphacxTrapeze(5000)
            End If
            'Si la finesse a été trouvée alors on lui met à jour car la finesse peut s'améliorer pour Cz trop bas.
            If _AileTrapeze.Finesse <> 99 Then
                FinesseEnCours = _AileTrapeze.Finesse
            End If

            'Si la finesse maxi trouvée est meilleure alors on la garde
            'et on supprime le compteur

            If FinesseEnCours >= _AileTrapeze.FinesseOpt Then
                _AileTrapeze.FinesseOpt = FinesseEnCours
                _AileTrapeze.CzAileOpt = CzAileRecherche
                _AileTrapeze.TauxChuteOpt = _AileTrapeze.TauxChute
                Compteur = 0
            End If

            'on affiche
            RaiseEvent AfficheGeometrieEnCours()

            'on verifie que l'on a pas une demande d'arret des calculs
            If StopCalculs Then Exit Do


            'Le pas du CzAile est de 0.01

            CzAileRecherche += 0.01
            'on ajoute 1 au compteur
            Compteur += 1
        Loop

        _AileTrapeze.Cx = 99
        _AileElliptique.Cx = 99
        ' Both wings are set to the best Cz and recomputed there, the elliptic one included.
        _AileTrapeze.CzAile = _AileTrapeze.CzAileOpt
        _AileElliptique.CzAile = _AileTrapeze.CzAileOpt
        If Not CalculcmalphacxTrapeze(0) Then
            CalculcmalphacxTrapeze(5000)
        End If
        If Not CalculcmalphacxElliptique(0) Then
            CalculcmalphacxElliptique(5000)
        End If


    End Sub

#End Region

#Region "Reinit des coefficients des ailes"
    ''' <summary>
    ''' Called when the profile, panels, NCrit or wing coefficients change. It marks every
    ''' coefficient of both wings with 99 and clears the curves, and the events redraw them empty.
    ''' </summary>
    Public Sub ReinitCoefsAiles()
        ReinitCoefsAileElliptique()
        ReinitCoefsAileTrapeze()
    End Sub
    Public Sub ReinitCoefsAileElliptique()
        If IsNothing(_AileElliptique) Then Exit Sub
        ' 99 marks a value as not computed. CalculRepartitionCz tests alpha against it and the
        ' searches test Finesse against it.
        _AileElliptique.Cm0 = 99
        _AileElliptique.alpha0 = 99
        _AileElliptique.Cm = 99
        _AileElliptique.alpha = 99
        _AileElliptique.Cx = 99
        _AileElliptique.CzMax = 99

        _AileElliptique.PointsPolaireReEmp = Nothing

        _AileElliptique.PointsPolaireReMoy = Nothing

        RaiseEvent DessinePolairesElliptique()
        Application.DoEvents()

        _AileElliptique.PointsRepartitionCz = Nothing
        _AileElliptique.PointsRepartitionPortance = Nothing
        RaiseEvent DessineRepartitionCzElliptique()
        Application.DoEvents()

    End Sub
    Public Sub ReinitCoefsAileTrapeze()
        If IsNothing(_AileTrapeze) Then Exit Sub
        _AileTrapeze.Cm0 = 99
        _AileTrapeze.alpha0 = 99
        _AileTrapeze.Cm = 99
        _AileTrapeze.alpha = 99
        _AileTrapeze.Cx = 99
        _AileTrapeze.CzMax = 99

        _AileTrapeze.PointsPolaireReEmp = Nothing

        _AileTrapeze.PointsPolaireReMoy = Nothing

        _AileTrapeze.PointsPolaireReSau = Nothing
        RaiseEvent DessinePolairesTrapeze()
        Application.DoEvents()

        _AileTrapeze.PointsRepartitionCz = Nothing
        _AileTrapeze.PointsRepartitionPortance = Nothing

        RaiseEvent DessineRepartitionCzTrapeze()
        Application.DoEvents()

    End Sub
#End Region

#Region "Calcul automatique"

    ''' <summary>
    ''' One search result: Cz, finesse and aspect ratio for that Cz.
    ''' </summary>
    Private Class unboutdaile  'permet de stocker un point de calcul
        Public Property czopt As Double
        Public Property fopt As Single
        Public Property aopt As Double
        Public Sub New(ByVal czoptrecu As Double, ByVal foptrecu As Single, ByVal aoptrecu As Double)
            czopt = czoptrecu
            fopt = foptrecu
            aopt = aoptrecu
        End Sub
    End Class
    ''' <summary>
    ''' Coarse-to-fine search on CzAile. It steps up from 0.4 by 0.05, then down from 0.35, while
    ''' the finesse does not drop. It then steps by 0.02 each side of the best Cz and probes ±0.01.
    ''' Each new Cz runs an aspect-ratio sweep that starts 8 below (coarse) or 5 below (fine) the
    ''' best aspect ratio so far.
    ''' </summary>
    Public Sub CalculToutAuto()
        ' Cache of results by Cz. Keys are compared exactly, so a Cz reached through different
        ' sums may miss the cache and be computed again.
        Dim DictopRecherche As New Dictionary(Of Double, unboutdaile)
        Dim LimiteHaute As New SortedSet(Of Single)



        'Method:
        '-on prend la plus grande valeur de finesse actuelle.
        'on calcule le Czopt, l'allongement et la finesse. 
        'Si la finesse optimale est > que le maxi alors la finesse deviet le maxi. 
        Dim FinesseEnCours As Single = 0
        Dim FinessePrecedente As Single = 0

        _AileTrapeze.FinesseOpt = 0
        ' On the first pass AllongementEncours is 0, so the sweep asks for −8 and
        ' CalculAOptCzManuel raises it to 3.
        Dim CzOptimum As Double = 0.4
        Dim CzOptimumEncours As Double = 0
        Dim AllongementEncours As Double = 0
        'Début avec un Cz de 0,4
        Do While FinesseEnCours >= FinessePrecedente

            _AileTrapeze.CzAile = CzOptimum
            _AileElliptique.CzAile = CzOptimum
            ' On a cache hit no xfoil run takes place, and the stored Cz, aspect ratio and finesse
            ' are put back.
            If DictopRecherche.ContainsKey(CzOptimum) Then
                _AileTrapeze.CzAile = DictopRecherche(CzOptimum).czopt
                _AileTrapeze.Allongement = DictopRecherche(CzOptimum).aopt
                _AileTrapeze.Finesse = DictopRecherche(CzOptimum).fopt
                _AileTrapeze.FinesseOpt = DictopRecherche(CzOptimum).fopt
            Else
                'ici on veut un max possible ce qui est fait par le fait que l'on a déjà parcouru les allongemenst supérieurs
                CalculAOptCzManuel(AllongementEncours - 8, 20, False)
            End If

            FinesseEnCours = _AileTrapeze.FinesseOpt

            ' Only a finesse at least equal to the best so far moves the centre that the finer
            ' passes search around.
            If FinesseEnCours >= FinessePrecedente Then
                CzOptimumEncours = _AileTrapeze.CzAile
                AllongementEncours = _AileTrapeze.Allongement
                FinessePrecedente = _AileTrapeze.Finesse
            End If
            Console.WriteLine("CzAile: " & CStr(_AileTrapeze.CzAile) & " | " &
                  "Allongement: " & CStr(_AileTrapeze.Allongement) & " | " &
                  "Finesse: " & CStr(_AileTrapeze.Finesse) & " | " &
                  "temps: " & CStr(Now))

            ' Only the first result for each Cz is kept.
            If Not (DictopRecherche.ContainsKey(_AileTrapeze.CzAile)) Then
                DictopRecherche.Add(_AileTrapeze.CzAile, New unboutdaile(_AileTrapeze.CzAile, _AileTrapeze.Finesse, _AileTrapeze.Allongement))
            End If
            LimiteHaute.Add(_AileTrapeze.Finesse) 'SortedSet a besoin de cume Finesse soi naffectée d'une valeur
            If StopCalculs Then
                StopCalculs = False
                Exit Sub
            End If
            CzOptimum += 0.05
        Loop

        ' Starts from 0.35 because the first pass has already covered 0.4 and above. Setting
        ' FinesseEnCours to the best value makes the loop run at least once.
        CzOptimum = 0.35
        FinesseEnCours = FinessePrecedente
        Do While FinesseEnCours >= FinessePrecedente

            _AileTrapeze.CzAile = CzOptimum
            _AileElliptique.CzAile = CzOptimum
            If DictopRecherche.ContainsKey(CzOptimum) Then
                _AileTrapeze.CzAile = DictopRecherche(CzOptimum).czopt
                _AileTrapeze.Allongement = DictopRecherche(CzOptimum).aopt
                _AileTrapeze.Finesse = DictopRecherche(CzOptimum).fopt
                _AileTrapeze.FinesseOpt = DictopRecherche(CzOptimum).fopt
            Else
                'ici on veut un max possible ce qui est fait par le fait que l'on a déjà parcouru les allongemenst supérieurs
                CalculAOptCzManuel(AllongementEncours - 8, 20, False)
            End If
            FinesseEnCours = _AileTrapeze.FinesseOpt

            If FinesseEnCours >= FinessePrecedente Then
                CzOptimumEncours = _AileTrapeze.CzAile
                AllongementEncours = _AileTrapeze.Allongement
                FinessePrecedente = _AileTrapeze.Finesse
            End If
            Console.WriteLine("CzAile: " & CStr(_AileTrapeze.CzAile) & " | " &
                 "Allongement: " & CStr(_AileTrapeze.Allongement) & " | " &
                 "Finesse: " & CStr(_AileTrapeze.Finesse) & " | " &
                 "temps: " & CStr(Now))
            If Not (DictopRecherche.ContainsKey(_AileTrapeze.CzAile)) Then
                DictopRecherche.Add(_AileTrapeze.CzAile, New unboutdaile(_AileTrapeze.CzAile, _AileTrapeze.Finesse, _AileTrapeze.Allongement))
            End If
            LimiteHaute.Add(_AileTrapeze.Finesse) 'SortedSet a besoin de cume Finesse soi naffectée d'une valeur
            If StopCalculs Then
                StopCalculs = False
                Exit Sub
            End If
            CzOptimum -= 0.05
        Loop

        'Là on regarde après le dernier
        CzOptimum = CzOptimumEncours + 0.02
        FinesseEnCours = FinessePrecedente

        Do While FinesseEnCours >= FinessePrecedente

            _AileTrapeze.CzAile = CzOptimum
            _AileElliptique.CzAile = CzOptimum
            If DictopRecherche.ContainsKey(CzOptimum) Then
                _AileTrapeze.CzAile = DictopRecherche(CzOptimum).czopt
                _AileTrapeze.Allongement = DictopRecherche(CzOptimum).aopt
                _AileTrapeze.Finesse = DictopRecherche(CzOptimum).fopt
                _AileTrapeze.FinesseOpt = DictopRecherche(CzOptimum).fopt
            Else
                'ici on veut un max possible ce qui est fait par le fait que l'on a déjà parcouru les allongemenst supérieurs
                CalculAOptCzManuel(AllongementEncours - 5, 10, False)
            End If
            FinesseEnCours = _AileTrapeze.FinesseOpt

            If FinesseEnCours >= FinessePrecedente Then
                CzOptimumEncours = _AileTrapeze.CzAile
                AllongementEncours = _AileTrapeze.Allongement
                FinessePrecedente = _AileTrapeze.Finesse
            End If
            Console.WriteLine("CzAile: " & CStr(_AileTrapeze.CzAile) & " | " &
                 "Allongement: " & CStr(_AileTrapeze.Allongement) & " | " &
                 "Finesse: " & CStr(_AileTrapeze.Finesse) & " | " &
                 "temps: " & CStr(Now))
            If Not (DictopRecherche.ContainsKey(_AileTrapeze.CzAile)) Then
                DictopRecherche.Add(_AileTrapeze.CzAile, New unboutdaile(_AileTrapeze.CzAile, _AileTrapeze.Finesse, _AileTrapeze.Allongement))
            End If
            LimiteHaute.Add(_AileTrapeze.Finesse) 'SortedSet a besoin de cume Finesse soi naffectée d'une valeur
            If StopCalculs Then
                StopCalculs = False
                Exit Sub
            End If
            CzOptimum += 0.02
        Loop


        'Là on regarde avant le dernier
        CzOptimum = CzOptimumEncours - 0.02
        FinesseEnCours = FinessePrecedente
        Do While FinesseEnCours >= FinessePrecedente

            _AileTrapeze.CzAile = CzOptimum
            _AileElliptique.CzAile = CzOptimum
            If DictopRecherche.ContainsKey(CzOptimum) Then
                _AileTrapeze.CzAile = DictopRecherche(CzOptimum).czopt
                _AileTrapeze.Allongement = DictopRecherche(CzOptimum).aopt
                _AileTrapeze.Finesse = DictopRecherche(CzOptimum).fopt
                _AileTrapeze.FinesseOpt = DictopRecherche(CzOptimum).fopt
            Else
                'ici on veut un max possible ce qui est fait par le fait que l'on a déjà parcouru les allongemenst supérieurs
                CalculAOptCzManuel(AllongementEncours - 5, 10, False)
            End If
            FinesseEnCours = _AileTrapeze.FinesseOpt

            If FinesseEnCours >= FinessePrecedente Then
                CzOptimumEncours = _AileTrapeze.CzAile
                AllongementEncours = _AileTrapeze.Allongement
                FinessePrecedente = _AileTrapeze.Finesse
            End If
            Console.WriteLine("CzAile: " & CStr(_AileTrapeze.CzAile) & " | " &
                 "Allongement: " & CStr(_AileTrapeze.Allongement) & " | " &
                 "Finesse: " & CStr(_AileTrapeze.Finesse) & " | " &
                 "temps: " & CStr(Now))
            If Not (DictopRecherche.ContainsKey(_AileTrapeze.CzAile)) Then
                DictopRecherche.Add(_AileTrapeze.CzAile, New unboutdaile(_AileTrapeze.CzAile, _AileTrapeze.Finesse, _AileTrapeze.Allongement))
            End If
            LimiteHaute.Add(_AileTrapeze.Finesse) 'SortedSet a besoin de cume Finesse soi naffectée d'une valeur
            If StopCalculs Then
                StopCalculs = False
                Exit Sub
            End If
            CzOptimum -= 0.02
        Loop

        'on regarde le + 0.01
        CzOptimum = CzOptimumEncours + 0.01
        _AileTrapeze.CzAile = CzOptimum
        _AileElliptique.CzAile = CzOptimum
        If DictopRecherche.ContainsKey(CzOptimum) Then
            _AileTrapeze.CzAile = DictopRecherche(CzOptimum).czopt
            _AileTrapeze.Allongement = DictopRecherche(CzOptimum).aopt
            _AileTrapeze.Finesse = DictopRecherche(CzOptimum).fopt
        Else
            'ici on veut un max possible ce qui est fait par le fait que l'on a déjà parcouru les allongemenst supérieurs
            CalculAOptCzManuel(AllongementEncours - 5, 10, False)
        End If
        Console.WriteLine("CzAile: " & CStr(_AileTrapeze.CzAile) & " | " &
                 "Allongement: " & CStr(_AileTrapeze.Allongement) & " | " &
                 "Finesse: " & CStr(_AileTrapeze.Finesse) & " | " &
                 "temps: " & CStr(Now))
        If Not (DictopRecherche.ContainsKey(_AileTrapeze.CzAile)) Then
            DictopRecherche.Add(_AileTrapeze.CzAile, New unboutdaile(_AileTrapeze.CzAile, _AileTrapeze.Finesse, _AileTrapeze.Allongement))
        End If
        LimiteHaute.Add(_AileTrapeze.Finesse) 'SortedSet a besoin de cume Finesse soi naffectée d'une valeur

        If StopCalculs Then
            StopCalculs = False
            Exit Sub
        End If


        'on regarde le - 0.01
        CzOptimum = CzOptimumEncours - 0.01
        _AileTrapeze.CzAile = CzOptimum
        _AileElliptique.CzAile = CzOptimum
        If DictopRecherche.ContainsKey(CzOptimum) Then
            _AileTrapeze.CzAile = DictopRecherche(CzOptimum).czopt
            _AileTrapeze.Allongement = DictopRecherche(CzOptimum).aopt
            _AileTrapeze.Finesse = DictopRecherche(CzOptimum).fopt
        Else
            'ici on veut un max possible ce qui est fait par le fait que l'on a déjà parcouru les allongemenst supérieurs
            CalculAOptCzManuel(AllongementEncours - 5, 10, False)
        End If

        Console.WriteLine("CzAile: " & CStr(_AileTrapeze.CzAile) & " | " &
                 "Allongement: " & CStr(_AileTrapeze.Allongement) & " | " &
                 "Finesse: " & CStr(_AileTrapeze.Finesse) & " | " &
                 "temps: " & CStr(Now))
        If Not (DictopRecherche.ContainsKey(_AileTrapeze.CzAile)) Then
            DictopRecherche.Add(_AileTrapeze.CzAile, New unboutdaile(_AileTrapeze.CzAile, _AileTrapeze.Finesse, _AileTrapeze.Allongement))
        End If
        LimiteHaute.Add(_AileTrapeze.Finesse) 'SortedSet a besoin de cume Finesse soi naffectée d'une valeur
        If StopCalculs Then
            StopCalculs = False
            Exit Sub
        End If

        'on refait les calculs que l'on a fait manuellement
        _AileTrapeze.Cx = 99
        _AileElliptique.Cx = 99
        ' Picks the entry whose finesse equals the set maximum. Max returns one of the stored
        ' values, so the = test can match. If several entries tie, the last one enumerated wins.
        For Each unboutdaile As unboutdaile In DictopRecherche.Values
            If unboutdaile.fopt = LimiteHaute.Max Then
                _AileTrapeze.CzAile = unboutdaile.czopt
                _AileTrapeze.Allongement = unboutdaile.aopt
                _AileTrapeze.CzAileOpt = unboutdaile.czopt
                _AileTrapeze.AllongementOpt = unboutdaile.aopt
                _AileTrapeze.FinesseOpt = unboutdaile.fopt
                _AileElliptique.CzAile = unboutdaile.czopt
                _AileElliptique.Allongement = unboutdaile.aopt
            End If
        Next
        ' Both wings are recomputed at the chosen point, because the internal sweeps ran with
        ' CalculFinal False and left the elliptic wing out of date.
        If Not CalculcmalphacxTrapeze(0) Then
            CalculcmalphacxTrapeze(5000)
        End If
        If Not CalculcmalphacxElliptique(0) Then
            CalculcmalphacxElliptique(5000)
        End If
        Console.WriteLine("Final--> CzAile: " & CStr(_AileTrapeze.CzAile) & " | " &
                 "Allongement: " & CStr(_AileTrapeze.Allongement) & " | " &
                 "Finesse: " & CStr(_AileTrapeze.Finesse) & " | " &
                 "temps: " & CStr(Now))


    End Sub

#End Region

End Class
End Namespace
