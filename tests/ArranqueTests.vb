Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ArranqueTests
    <Fact>
    Public Sub LaAplicacionArrancaConMDIPrincipal()
        Dim app As New My.MyApplication()
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.IsType(Of MDIPrincipal)(app.MainForm)
    End Sub

    <Fact>
    Public Sub AlCargarOcultaLosBotonesYMuestraSplashConLogin()
        Dim mdi = My.MyProject.Forms.MDIPrincipal
        Dim botonesVisibles As Boolean = True, loginAbierto As Boolean
        ConDialogo(Of Splash1)(Sub() mdi.Show(),
            Sub(splash)
                botonesVisibles = mdi.btnots.Visible Or mdi.BtnPedidos.Visible Or mdi.BtnAlertas.Visible
                loginAbierto = My.MyProject.Forms.FrmLogin.Visible
                My.MyProject.Forms.FrmLogin.Close()
                splash.Close()
            End Sub)
        Assert.False(botonesVisibles)
        Assert.True(loginAbierto)
        mdi.Close()
    End Sub
End Class
