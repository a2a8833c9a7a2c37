''' <summary>
''' Binds module-level drawing settings (scalaFORZE, ScalaM, ScalaU, testoNodi, PassoScritte, Punti)
''' to track bars so that they can be edited live. Load copies the current values into the bars and
''' fills the min/max text boxes. Each Scroll handler writes its bar's value back to the shared
''' setting, then calls Form3D.Disegna and Form3D.CtlGL1.Display(True) so the 3D view redraws at
''' once. The Leave handlers let the user retype a bar's limits. A limit change alone never updates
''' a setting; only a Scroll event does.
''' </summary>
Public Class Impostazioni

    Private Sub Impostazioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each scale slider spans 0 to three times its current scale and starts at one third. For
        ' example, scalaFORZE 1.5 gives a maximum of Int(450) = 450 and a Value of 150.
        FORZEmin.Text = 0
        FORZEmax.Text = Int(scalaFORZE * 300)

        ' Minimum and Maximum are set before Value because a TrackBar rejects a Value outside its
        ' range. The text box strings convert implicitly to Integer.
        TrackFORZE.Minimum = FORZEmin.Text
        TrackFORZE.Maximum = FORZEmax.Text
        TrackFORZE.Value = scalaFORZE * 100

        MOMmin.Text = 0
        MOMmax.Text = Int(ScalaM * 300)

        TrackMOM.Minimum = MOMmin.Text
        TrackMOM.Maximum = MOMmax.Text
        TrackMOM.Value = ScalaM * 100

        Umin.Text = 0
        ' U uses a factor of 10 instead of 100, so ScalaU 2.5 gives a range of 0 to 75 and a Value
        ' of 25.
        Umax.Text = Int(ScalaU * 30)

        TrackU.Minimum = Umin.Text
        TrackU.Maximum = Umax.Text
        TrackU.Value = ScalaU * 10

        nodiMIN.Text = 1
        nodiMAX.Text = 20
        RisultatiMin.Text = 1
        ' The results slider's top is the Punti count at load time. PassoScritte must lie between
        ' 1 and Punti, testoNodi between 1 and 20, and Punti between 1 and 100, or the Value
        ' assignments below throw.
        RisultatiMax.Text = Punti
        carichiMIN.Text = 1
        carichiMAX.Text = 20
        PuntiMin.Text = 1
        PuntiMax.Text = 100

        TrackNODI.Minimum = nodiMIN.Text
        TrackNODI.Maximum = nodiMAX.Text
        TrackNODI.Value = testoNodi

        TrackRisultati.Minimum = RisultatiMin.Text
        TrackRisultati.Maximum = RisultatiMax.Text
        TrackRisultati.Value = PassoScritte
        lblScritte.Text = TrackRisultati.Value

        ' TrackCARICHI gets limits here but no Value from the shared settings.
        TrackCARICHI.Minimum = carichiMIN.Text
        TrackCARICHI.Maximum = carichiMAX.Text

        TrackPunti.Minimum = PuntiMin.Text
        TrackPunti.Maximum = PuntiMax.Text
        TrackPunti.Value = Punti
        LblPunti.Text = TrackPunti.Value
    End Sub

    Private Sub TrackPunti_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackPunti.Scroll
        ' Changing Punti here leaves TrackRisultati's maximum as it was set at load.
        Punti = TrackPunti.Value
        LblPunti.Text = TrackPunti.Value
        Form3D.Disegna()
        Form3D.CtlGL1.Display(True)
    End Sub

    Private Sub TrackFORZE_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackFORZE.Scroll
        ' Undoes the load scaling, so a Value of 150 gives scalaFORZE 1.5.
        scalaFORZE = TrackFORZE.Value / 100
        Form3D.Disegna()
        Form3D.CtlGL1.Display(True)
    End Sub

    Private Sub TrackU_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackU.Scroll
        ' Divides by 10 to match the factor used for ScalaU at load, so a Value of 25 gives 2.5.
        ScalaU = TrackU.Value / 10
        Form3D.Disegna()
        Form3D.CtlGL1.Display(True)
    End Sub

    Private Sub TrackMOM_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackMOM.Scroll
        ScalaM = TrackMOM.Value / 100
        Form3D.Disegna()
        Form3D.CtlGL1.Display(True)
    End Sub

    Private Sub TrackNODI_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackNODI.Scroll
        ' testoNodi takes the whole slider value with no scaling.
        testoNodi = TrackNODI.Value
        Form3D.Disegna()
        Form3D.CtlGL1.Display(True)
    End Sub

    Private Sub TrackASTE_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackRisultati.Scroll
        PassoScritte = TrackRisultati.Value
        lblScritte.Text = TrackRisultati.Value
        Form3D.Disegna()
        Form3D.CtlGL1.Display(True)
    End Sub

    ''' <summary>
    ''' Stores no setting and only redraws the view.
    ''' </summary>
    Private Sub TrackCARICHI_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackCARICHI.Scroll
        Form3D.Disegna()
        Form3D.CtlGL1.Display(True)
    End Sub

    ''' <summary>
    ''' Text that is not a number leaves the limit as it was. A maximum below Value clamps Value
    ''' without a Scroll event, so scalaFORZE keeps its old value until the slider moves.
    ''' </summary>
    Private Sub FORZEmax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FORZEmax.Leave
        If IsNumeric(FORZEmax.Text) Then TrackFORZE.Maximum = FORZEmax.Text
    End Sub

    Private Sub FORZEmin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FORZEmin.Leave
        ' Follows the same rule as FORZEmax_Leave. Numeric text with decimals is rounded when it
        ' is stored in the Integer limit.
        If IsNumeric(FORZEmin.Text) Then TrackFORZE.Minimum = FORZEmin.Text
    End Sub

    Private Sub MOMmin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MOMmin.Leave
        If IsNumeric(MOMmin.Text) Then TrackMOM.Minimum = MOMmin.Text
    End Sub

    Private Sub MOMmax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MOMmax.Leave
        If IsNumeric(MOMmax.Text) Then TrackMOM.Maximum = MOMmax.Text
    End Sub

    Private Sub Umax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Umax.Leave
        If IsNumeric(Umax.Text) Then TrackU.Maximum = Umax.Text
    End Sub

    Private Sub Umin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Umin.Leave
        If IsNumeric(Umin.Text) Then TrackU.Minimum = Umin.Text
    End Sub

    Private Sub nodiMIN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nodiMIN.Leave
        If IsNumeric(nodiMIN.Text) Then TrackNODI.Minimum = nodiMIN.Text
    End Sub

    Private Sub nodiMAX_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nodiMAX.Leave
        If IsNumeric(nodiMAX.Text) Then TrackNODI.Maximum = nodiMAX.Text
    End Sub

    Private Sub RisultatiMin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RisultatiMin.Leave
        If IsNumeric(RisultatiMin.Text) Then TrackRisultati.Minimum = RisultatiMin.Text
    End Sub

    Private Sub RisultatiMax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RisultatiMax.Leave
        If IsNumeric(RisultatiMax.Text) Then TrackRisultati.Maximum = RisultatiMax.Text
    End Sub

    Private Sub carichiMIN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles carichiMIN.Leave
        If IsNumeric(carichiMIN.Text) Then TrackCARICHI.Minimum = carichiMIN.Text
    End Sub

    Private Sub carichiMAX_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles carichiMAX.Leave
        If IsNumeric(carichiMAX.Text) Then TrackCARICHI.Maximum = carichiMAX.Text
    End Sub

    Private Sub PuntiMax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PuntiMax.Leave
        ' A new limit does not change Punti until the slider is moved.
        If IsNumeric(PuntiMax.Text) Then TrackPunti.Maximum = PuntiMax.Text
    End Sub

    Private Sub PuntiMin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PuntiMin.Leave
        If IsNumeric(PuntiMin.Text) Then TrackPunti.Minimum = PuntiMin.Text
    End Sub
End Class
