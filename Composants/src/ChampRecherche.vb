' Search box made of a text field with clear, search and settings icons. Typing toggles the clear
' icon, Enter or the search icon raises OnRecherche with the current text, and the settings icon
' raises OnParametre. The Parametres mode is only stored for callers to read and set. The click
' and key handlers are public methods without Handles clauses, so they take effect only once
' attached to the controls' events.
Partial Public NotInheritable Class ChampRecherche
    Inherits UserControl

    Public Enum Parametres
        CONTENANT
        COMMENCANT
        ''' <summary>
        ''' E, D, Logiciel and All share CONTENANT's or COMMENCANT's value, so comparisons cannot
        ''' tell them apart.
        ''' </summary>
        E = CONTENANT
        D = COMMENCANT
        Logiciel = CONTENANT
        All = CONTENANT
    End Enum

    Public Delegate Sub RechercheEventHandler(sender As Object, e As String)

    Public Delegate Sub ParametreEventHandler(sender As Object)

    Private _parametre As Parametres

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' New instances start in CONTENANT mode.
        _parametre = Parametres.CONTENANT
    End Sub

    Public Event OnRecherche As RechercheEventHandler

    Public Event OnParametre As ParametreEventHandler

    Public Sub PictureBox1Click(ByVal sender As Object, ByVal e As EventArgs)
        TextBox1.Text = String.Empty
    End Sub

    Public Sub PictureBoxRechercherClick(ByVal sender As Object, ByVal e As EventArgs)
        ' A call with e = Nothing raises nothing, so the search only fires for real event args.
        If Not e Is Nothing Then

            RaiseEvent OnRecherche(Me, TextBox1.Text)
        End If
    End Sub

    Public Sub PictureBoxParametreClick(ByVal sender As Object, ByVal e As EventArgs)
        If Not e Is Nothing Then

            RaiseEvent OnParametre(Me)
        End If
    End Sub


    Public Sub TextBox1TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If TextBox1.Text.Equals(String.Empty) Then
            pictureBoxEffacer.Visible = False
        Else
            pictureBoxEffacer.Visible = True
        End If
    End Sub

    Public Sub Clear()
        TextBox1.Clear()
        pictureBoxEffacer.Visible = False
    End Sub

    ''' <summary>
    ''' The balloon shows the count 40 px above the search icon for 2000 ms.
    ''' </summary>
    Public Sub Informer(ByVal param As Integer)

        toolTip1.AutoPopDelay = 2000
        toolTip1.InitialDelay = 1000
        toolTip1.ReshowDelay = 500
        toolTip1.IsBalloon = True

        toolTip1.Show(param.ToString(), Me, New Point(pictureBoxRechercher.Left, pictureBoxRechercher.Top - 40), 2000)

    End Sub
    Public Property MyFont() As Font
        Get
            Return TextBox1.Font
        End Get

        Set(value As Font)
            TextBox1.Font = value
        End Set
    End Property

    Public Sub TextBox1KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' ChrW(13) is the carriage return that Enter produces; every other key is ignored here and
        ' left to the text box.
        If e.KeyChar = ChrW(13) Then
            If Not e Is Nothing Then
                RaiseEvent OnRecherche(Me, TextBox1.Text)
            End If
        End If
    End Sub

    Public Property TextValue() As String
        Get
            Return TextBox1.Text
        End Get

        Set(value As String)
            TextBox1.Text = value
        End Set
    End Property

    Public Property ParametreValue() As Parametres
        Get
            Return _parametre
        End Get

        Set(value As Parametres)
            _parametre = value
        End Set
    End Property

End Class
