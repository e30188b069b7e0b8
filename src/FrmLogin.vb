Imports MeltaRel.modgen

Public Class FrmLogin
    ''' <summary>
    ''' Database helper shared by every handler on this form; the login check, the version lookup
    ''' and the locales fill all go through it.
    ''' </summary>
    Dim clasegen As New clsBd

    ''' <summary>
    ''' Matches an active user on name, password and the area text in cbolocal; each value has its
    ''' single quotes doubled, so O'Brien is sent as O''Brien and stays inside its literal.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Dim sql As String
        sql = "Select us_id,Usuario,Clave,loc_id,Area,COPeraciones,nivel,Nivel from V_Usuarios"
        sql = sql & " where Estado='Activo' And usuario='" & Replace(txtusuario.Text, "'", "''") & "'" &
            " And Clave='" & Replace(txtclave.Text, "'", "''") & "' And Area='" & Replace(cbolocal.Text, "'", "''") & "'"

        ' On a match the form and splash close and the status bar shows the module values empresa,
        ' xlocal and Xus; the version check then runs before buttons are revealed.
        If clasegen.ValidaUser(sql) = True Then
            Me.Close()
            Splash1.Close()
            MDIPrincipal.ToolStripStatusLabel.Text = "Empresa::→" & empresa &
                Space(10) & "Local::→" & xlocal & Space(10) & "Usuario::→" & Xus
            VerActualizacion()
            controlbotones()
        Else
            MsgBox("Error en Datos de session", vbCritical, "E R R O R")
        End If
    End Sub

    ''' <summary>
    ''' Only ever sets Visible to True, so buttons not listed for a level keep whatever visibility
    ''' the MDI form already gave them; levels 7 and 8, or anything below 1, match no block and
    ''' reveal nothing.
    ''' </summary>
    Private Sub controlbotones()
        If xnivel = 1 Then
            MDIPrincipal.btnots.Visible = True
            MDIPrincipal.BtnPedidos.Visible = True
            MDIPrincipal.BtnAlertas.Visible = True
        End If

        If xnivel = 3 Then
            MDIPrincipal.btnots.Visible = True
            MDIPrincipal.BtnPedidos.Visible = True
            MDIPrincipal.BtnOrdDirecta.Visible = True
            MDIPrincipal.BtnAlertas.Visible = True
            MDIPrincipal.BtnVerAdicionales.Visible = True
        End If

        ' Level 2 is the narrowest grant: only BtnVerAdicionales.
        If xnivel = 2 Then
            MDIPrincipal.BtnVerAdicionales.Visible = True
        End If

        If xnivel = 4 Then
            MDIPrincipal.btnots.Visible = True
            MDIPrincipal.BtnPedidos.Visible = True
            MDIPrincipal.BtnOrdDirecta.Visible = True
            MDIPrincipal.BtnAlertas.Visible = True
        End If

        If xnivel = 5 Then
            MDIPrincipal.btnots.Visible = True
            MDIPrincipal.BtnPedidos.Visible = True
            MDIPrincipal.BtnProyecciones.Visible = True
            MDIPrincipal.BtnVerAdicionales.Visible = True
            MDIPrincipal.BtnAlertas.Visible = True
        End If

        If xnivel = 6 Then
            MDIPrincipal.btnots.Visible = True
            MDIPrincipal.BtnPedidos.Visible = True
            MDIPrincipal.BtnOrdDirecta.Visible = True
            MDIPrincipal.BtnVerAdicionales.Visible = True
            MDIPrincipal.BtnAlertas.Visible = True
        End If

        ' Open-ended range, so 9, 12 or any higher level all get this set, which is the same five
        ' buttons as level 5.
        If xnivel >= 9 Then
            MDIPrincipal.btnots.Visible = True
            MDIPrincipal.BtnPedidos.Visible = True
            MDIPrincipal.BtnProyecciones.Visible = True
            MDIPrincipal.BtnAlertas.Visible = True
            MDIPrincipal.BtnVerAdicionales.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Fetches the version stored in the row with UpDate_id 1 and requires an exact, case-sensitive
    ''' string match with the tag fixed here; any other value closes MDIPrincipal after the message.
    ''' </summary>
    Private Sub VerActualizacion()
        Dim VerUpdate As String
        Dim sqlUpdate As String

        sqlUpdate = "Select UpDate_Version From UpdateSistema where UpDate_id=1"
        VerUpdate = clasegen.buscarDatostr(sqlUpdate)

        If VerUpdate <> "Ver.Abril22.15" Then
            MsgBox("Es Indispensable Actualize su Aplicación para continuar",
                   vbInformation, "Actualizacion Indispensable")
            MDIPrincipal.Close()
        End If
    End Sub

    Private Sub optlocal_CheckedChanged(sender As Object, e As EventArgs) Handles optlocal.CheckedChanged
        Dim sqlLocAUtos As String
        Try
            cadenasql = "Data Source=" & Configuration.ConfigurationManager.AppSettings("ServidorBD") & ";Initial Catalog=" & baseDatos & "; User Id=sa; Password=YOUR_DB_PASSWORD"
            sqlLocAUtos = "Select loc_id,loc_tipoarea,Loc_Nombre from Locales " &
            "Where (loc_tipoArea='Taller' or loc_tipoArea='Todos') and loc_estado='Activo'"
            clasegen.LlenarArea(cbolocal, sqlLocAUtos)
        Catch exc As Exception
            MsgBox(exc.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same query as the local option plus order by 3, which sorts by Loc_Nombre, the third
    ''' selected column; errors here show only Err.Description, not the full exception text.
    ''' </summary>
    Private Sub optremoto_CheckedChanged(sender As Object, e As EventArgs) Handles optremoto.CheckedChanged
        Dim sqlLocAUtos As String
        cadenasql = "Data Source=" & Configuration.ConfigurationManager.AppSettings("ServidorBD") & ";Initial Catalog=" & baseDatos & "; User Id=sa; Password=YOUR_DB_PASSWORD"
        sqlLocAUtos = "Select loc_id,loc_tipoarea,Loc_Nombre from Locales " &
            "Where (loc_tipoArea='Taller' or loc_tipoArea='Todos') and loc_estado='Activo'  order by 3"
        Try
            clasegen.LlenarArea(cbolocal, sqlLocAUtos)
        Catch exc As Exception
            MsgBox(Err.Description.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' txtip is visible exactly while chkip is checked.
    ''' </summary>
    Private Sub chkip_CheckedChanged(sender As Object, e As EventArgs) Handles chkip.CheckedChanged
        If chkip.Checked = True Then
            txtip.Visible = True
        Else
            txtip.Visible = False
        End If

    End Sub

    Private Sub CmdCancelar_Click(sender As Object, e As EventArgs) Handles CmdCancelar.Click
        If Splash1.Visible = True Then
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub FrmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Pressing F11 loads the locales list, forces the area to Sistemas and submits with whatever
    ''' user and password are typed; the form sees this key only when its KeyPreview is enabled.
    ''' </summary>
    Private Sub FrmLogin_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F11 Then
            optremoto_CheckedChanged(sender, e)
            cbolocal.Text = "Sistemas"
            btnAceptar_Click(sender, e)
        End If
    End Sub
End Class
