Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test drives the program's shared default forms through Formas and a common login. The
''' assembly attribute above turns off parallel runs, so no two tests touch the same form at once.
''' </summary>
Public Class ArranqueTests
    <Fact>
    Public Sub LaAplicacionArrancaConMDIPrincipal()
        Dim app As New Global.MeltaRel.My.MyApplication()
        ' OnCreateMainForm and MainForm are non-public members of the generated application class,
        ' so reflection both calls the method and reads the form it sets.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.IsType(Of MDIPrincipal)(app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
    End Sub

    <Fact>
    Public Sub AlCargarOcultaLosBotonesYMuestraSplashConLogin()
        Dim mdi = Formas.MDIPrincipal
        Dim botonesVisibles As Boolean = True, splashAbierto As Boolean
        ' Setting the default instance to Nothing makes the next access create a new splash, so
        ' the Visible check sees the one this Load shows.
        Formas.Splash1 = Nothing
        ConDialogo(Of FrmLogin)(Sub() mdi.Show(),
            Sub(login)
                ' These are read inside the callback, while the login window is still open during
                ' mdi.Show.
                botonesVisibles = mdi.btnots.Visible Or mdi.BtnPedidos.Visible Or mdi.BtnAlertas.Visible
                splashAbierto = Formas.Splash1.Visible
                login.Close()
                Formas.Splash1.Close()
            End Sub)
        Assert.False(botonesVisibles)
        Assert.True(splashAbierto)
        mdi.Close()
    End Sub
End Class
