Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ArranqueTests
    <Fact>
    Public Sub LaAplicacionArrancaConMDIPrincipal()
        Dim app As New Global.MeltaRel.My.MyApplication()
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.IsType(Of MDIPrincipal)(app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
    End Sub

    <Fact>
    Public Sub AlCargarOcultaLosBotonesYMuestraSplashConLogin()
        Dim mdi = Formas.MDIPrincipal
        Dim botonesVisibles As Boolean = True, loginAbierto As Boolean
        ConDialogo(Of Splash1)(Sub() mdi.Show(),
            Sub(splash)
                botonesVisibles = mdi.btnots.Visible Or mdi.BtnPedidos.Visible Or mdi.BtnAlertas.Visible
                loginAbierto = Formas.FrmLogin.Visible
                Formas.FrmLogin.Close()
                splash.Close()
            End Sub)
        Assert.False(botonesVisibles)
        Assert.True(loginAbierto)
        mdi.Close()
    End Sub
End Class
