' Keeps the state for driving an external xfoil process: its process id, the profile name, the
' ReEnCours, CzProfil and Alpha values as text, and a command script.
' GenereCommandesRecupCaracProfil writes that script into LigneCommande. tueXfoil stops a running
' process by its stored id, and EcritFichierResultatXFoil appends output lines to a text file.
Namespace ObjetsAvion
Public Class XFoil

#Region "Attributs/events/delegates"
    ''' <summary>
    ''' Nothing on an Integer is 0, so 0 marks that no process has been launched. tueXfoil compares
    ''' against this value and resets to it.
    ''' </summary>
    Private _IdProcessXfoil As Integer = Nothing
    Private _FichierXfoil As String = "xfoil.exe"

    Private _NomProfil As String = ""
    Private _ReEnCours As String = ""
    Private _CzProfil As String = ""

    Private Delegate Sub SetTextHandler(ByVal s As [String])

    Private _Alpha As String
    Private _LigneCommande As String
#End Region

#Region "Constructeur"
#End Region

#Region "Propriétés"

    Public Property IdProcessXfoil() As Integer
        Get
            Return _IdProcessXfoil
        End Get
        Set(ByVal value As Integer)
            _IdProcessXfoil = value
        End Set
    End Property

    Public Property NomProfil() As String
        Get
            Return _NomProfil
        End Get
        Set(ByVal value As String)
            _NomProfil = value
        End Set
    End Property

    Public Property ReEnCours() As String
        Get
            Return _ReEnCours
        End Get
        Set(ByVal value As String)
            _ReEnCours = value
        End Set
    End Property

    Public Property CzProfil() As String
        Get
            Return _CzProfil
        End Get
        Set(ByVal value As String)
            _CzProfil = value
        End Set
    End Property

    Public Property Alpha() As String
        Get
            Return _Alpha
        End Get
        Set(ByVal value As String)
            _Alpha = value
        End Set
    End Property

    Public Property LigneCommande() As String
        Get
            Return _LigneCommande
        End Get
        Set(ByVal value As String)
            _LigneCommande = value
        End Set
    End Property

#End Region

#Region "Méthodes privées"
    Private Sub tueXfoil()
        Dim XfoilProcess As New Process
        If IdProcessXfoil = Nothing Then
            ' C'est qu'aucun xfoil n'a été lancé
        Else
            ' C'est qu'un process xfoil était lancé
            ' A process that has already ended on its own has nothing left to kill.
            Try
                ' GetProcessById throws ArgumentException when no process has that id, and Kill
                ' throws InvalidOperationException if the process exits first. Both are swallowed,
                ' so the id is still cleared.
                Process.GetProcessById(IdProcessXfoil).Kill()
            Catch ex As ArgumentException
            Catch ex As InvalidOperationException
            End Try
            ' Resetting to 0 makes a second call do nothing.
            IdProcessXfoil = Nothing
        End If
    End Sub

    Private Sub GenereCommandesPolaireUnPointCz()
    End Sub

    Private Sub GenereCommandesPolaireUnPointAlpha()
    End Sub

    Private Sub GenereCommandesPolaireComplete()
    End Sub

    Private Sub GenereCommandesModifProfil()
    End Sub

    Private Sub GenereCommandesRecupCaracProfil()
        Dim CmdRecup As String
        ' Builds a two-line script. For example, NomProfil "p.dat" gives "load p.dat", then CRLF,
        ' then "quit", with no line break after quit.
        CmdRecup = "load " & NomProfil & vbCrLf
        CmdRecup = CmdRecup + "quit"
        LigneCommande = CmdRecup
    End Sub

    Private Sub EcritFichierResultatXFoil(ByVal LigneXfoil As String)
        ' Appends the line plus CRLF to resultatxfoil.txt in the current working directory,
        ' creating the file if absent. Earlier content is kept across calls.
        My.Computer.FileSystem.WriteAllText("resultatxfoil.txt", LigneXfoil & vbCrLf, True)
    End Sub

    Private Sub SortieXfoil(ByVal sendingProcess As Object, ByVal outLine As DataReceivedEventArgs)
    End Sub

    Private Function LanceXFoil(Commandes As String) As Boolean

    End Function

    Private Sub TimerEventProcessor(ByVal myObject As Object, ByVal myEventArgs As EventArgs)
    End Sub


#End Region
End Class
End Namespace
