Imports System.Reflection

' Test helpers: message boxes are answered and recorded so that no test blocks on a modal window.
Public Module Ayuda
    ''' <summary>The program's default form instances (My.Forms of MeltaRel).</summary>
    Friend ReadOnly Property Formas As Global.MeltaRel.My.MyProject.MyForms
        Get
            Return Global.MeltaRel.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs accion; each message box that opens meanwhile is recorded and answered with respuesta.</summary>
    Public Function ConMensajes(accion As Action, Optional respuesta As DialogResult = DialogResult.OK) As List(Of String)
        Dim vistos As New List(Of String)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                           vistos.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                           f.DialogResult = respuesta
                                       End If
                                   Next
                               End Sub
            t.Start()
            accion()
        End Using
        Return vistos
    End Function

    ''' <summary>As ConDialogo, and closes the form after alAbrir, whatever alAbrir does.</summary>
    Public Sub EnDialogo(Of T As Form)(accion As Action, alAbrir As Action(Of T))
        ConDialogo(Of T)(accion, Sub(f)
                                     Try
                                         alAbrir(f)
                                     Finally
                                         f.Close()
                                     End Try
                                 End Sub)
    End Sub

    ''' <summary>Runs accion and, while its modal windows are open, calls alAbrir once with the first visible form of type T.</summary>
    Public Sub ConDialogo(Of T As Form)(accion As Action, alAbrir As Action(Of T))
        Dim hecho As Boolean
        Using tm As New Timer With {.Interval = 50}
            AddHandler tm.Tick, Sub()
                                    Dim f = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                    If f IsNot Nothing AndAlso Not hecho Then hecho = True : alAbrir(f)
                                End Sub
            tm.Start()
            accion()
        End Using
        Assert.True(hecho, "no se abrió " & GetType(T).Name)
    End Sub

    ''' <summary>Logs in through FrmLogin as a user does (remote connection, user, password, site, Aceptar).</summary>
    Public Function Entrar(Optional usuario As String = "Admin", Optional clave As String = "123456789", Optional local As String = "Sistemas") As List(Of String)
        Dim f = Formas.FrmLogin
        f.Show()
        f.optremoto.Checked = True
        f.txtusuario.Text = usuario
        f.txtclave.Text = clave
        f.cbolocal.Text = local
        Return ConMensajes(Sub() f.btnAceptar.PerformClick())
    End Function

    ''' <summary>
    ''' Starts the main window as the program does (Load, splash, login) and answers the login with these data;
    ''' a refused login is then cancelled and the splash closed. Returns the message boxes seen.
    ''' </summary>
    Public Function Arrancar(usuario As String, clave As String, local As String) As List(Of String)
        Dim mensajes As New List(Of String), tecleado As Boolean
        Formas.Splash1 = Nothing
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   Dim abiertas = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToList()
                                   Dim caja = abiertas.FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm")
                                   Dim login = abiertas.OfType(Of FrmLogin).FirstOrDefault()
                                   If caja IsNot Nothing Then
                                       mensajes.Add(caja.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(caja))
                                       caja.DialogResult = DialogResult.OK
                                   ElseIf login IsNot Nothing And Not tecleado Then
                                       tecleado = True
                                       login.optremoto.Checked = True
                                       login.txtusuario.Text = usuario
                                       login.txtclave.Text = clave
                                       login.cbolocal.Text = local
                                       login.BeginInvoke(New Action(Sub() login.btnAceptar.PerformClick()))
                                   ElseIf login IsNot Nothing And mensajes.Count > 0 Then
                                       login.Close()
                                       Formas.Splash1.Close()
                                   End If
                               End Sub
            t.Start()
            Dim mdi = Formas.MDIPrincipal
            Try
                mdi.Show()
            Catch ex As ObjectDisposedException When mdi.IsDisposed
            End Try
        End Using
        Return mensajes
    End Function

    ''' <summary>A sheet of the newest workbook the Excel stand-in wrote: Libro&lt;n&gt;_&lt;hoja&gt;.csv with the highest n.</summary>
    Public Function Exportado(Optional hoja As String = "Hoja2") As String()
        Dim carpeta = Environment.GetEnvironmentVariable("EXCEL_EXPORT_DIR")
        Dim n = IO.Directory.GetFiles(carpeta, "Libro*_*.csv").Max(Function(a) CInt(Val(Mid(IO.Path.GetFileName(a), 6))))
        Return IO.File.ReadAllLines(IO.Path.Combine(carpeta, "Libro" & n & "_" & hoja & ".csv"))
    End Function

    ''' <summary>Raises a control's event as a user's action does (e.g. "OnDoubleClick").</summary>
    Public Sub Disparar(control As Control, metodo As String, e As EventArgs)
        control.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub
End Module
