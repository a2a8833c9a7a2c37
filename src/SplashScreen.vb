''' <summary>
''' Startup form: shows the program version, and its Ok button moves on to the calculation window.
''' </summary>
Public NotInheritable Class SplashScreen

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Impostare il testo Informazioni sulla versione dell'applicazione da visualizzare nella schermata iniziale.
        Version.Text = ("Versione: " + My.Application.Info.Version.ToString)
        ' Program-wide defaults; BARICENTRI's Load then sets its own panels again.
        Inizializzazione_dati()
    End Sub

    Private Sub MainLayoutPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Hiding instead of closing keeps this form alive while the main window is open.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        BARICENTRI.Show()
        Me.Visible = False
    End Sub


End Class
