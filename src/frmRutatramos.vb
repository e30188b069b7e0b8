Imports System.Windows.Forms.AxHost

Public Class frmRutatramos
    ''' <summary>
    ''' Set by btnnuevo and read by btnguardar to choose between insert and update; cleared after an
    ''' insert and by btncancelar.
    ''' </summary>
    Private xnew As Boolean
    ''' <summary>
    ''' The one clsBd instance used for every combo fill, id lookup, write and grid load on this
    ''' form.
    ''' </summary>
    Dim ctrl As New clsBd

    ''' <summary>
    ''' Prepares an insert: clears the fields and sets xnew. txtobserva is not cleared, so its
    ''' current text goes into the new record.
    ''' </summary>
    Private Sub btnnuevo_Click(sender As Object, e As EventArgs) Handles btnnuevo.Click
        txtid.Text = ""
        txtnombre.Text = ""
        txtkms.Text = ""
        txtcodigo.Text = ""
        cboorigen.Text = ""
        cbodestino.Text = ""
        cbolocorigen.Text = ""
        cboEstado.Text = ""
        grupodatos.Enabled = True
        txtcodigo.Focus()
        xnew = True
    End Sub

    ''' <summary>
    ''' Origin and destination offer the same list of active destinations, and the grid is loaded
    ''' after the combos.
    ''' </summary>
    Private Sub frmRutatramos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ctrl.LlenarCBO(cboorigen, "Select dest_nombre From T_Destinos Where dest_estado='Activo' Order by 1")
        ctrl.LlenarCBO(cbodestino, "Select dest_nombre From T_Destinos Where dest_estado='Activo' Order by 1")
        ctrl.LlenarCBO(cbolocorigen, "Select loc_nombre From Locales Where loc_actividad='Operaciones' Order by 1")
        VerDatos()
    End Sub


    Private Sub btnmodificar_Click(sender As Object, e As EventArgs) Handles btnmodificar.Click

    End Sub

    ''' <summary>
    ''' Single quotes are doubled so the text can sit inside SQL string literals, e.g. O'Higgins
    ''' becomes O''Higgins.
    ''' </summary>
    Private Sub btnguardar_Click(sender As Object, e As EventArgs) Handles btnguardar.Click


        Dim datos As String = ""
        Dim xid As Integer
        Dim xcodigo As String = Replace(txtcodigo.Text, "'", "''")
        Dim xnombre As String = Replace(txtnombre.Text, "'", "''")


        ' The combos show names, so the ids are looked up by name in t_destinos.
        Dim xorigen As Integer = ctrl.buscarCodigo("Select dest_id From t_destinos Where dest_nombre='" & Replace(cboorigen.Text, "'", "''") & "'")
        Dim xdestino As Integer = ctrl.buscarCodigo("Select dest_id From t_destinos Where dest_nombre='" & Replace(cbodestino.Text, "'", "''") & "'")
        ' Val reads only the leading number: "12.5 km" gives 12.5 and "abc" gives 0.
        Dim xkms As Double = Val(txtkms.Text)
        Dim xlocorigen As String = Replace(cbolocorigen.Text, "'", "''")
        Dim xobserva As String = Replace(txtobserva.Text, "'", "''")
        Dim xestado As String = Replace(cboEstado.Text, "'", "''")

        If xnew = True Then
            ' nuevo 

            xid = ctrl.generarCodigo("Select max(tram_id) From Tramos")
            ' Arguments follow this order: id, code, name, origin id, destination id, km, local,
            ' observations, state. Invariant culture writes 12.5 with a dot, because a comma would
            ' split the argument list.
            datos = xid & ",'" & xcodigo & "','" & xnombre & "'," & xorigen & "," & xdestino & "," &
                    xkms.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & xlocorigen & "','" & xobserva & "','" & xestado & "'"

            ctrl.actualizaDato("spTramos_Insert " & datos)
            ' Shows the new id and clears xnew, so saving the same form again runs an update for
            ' that id.
            txtid.Text = xid
            xnew = False

        Else
            ' An update needs a numeric id in txtid. Otherwise nothing is saved and the grid is
            ' not reloaded.
            If Not Integer.TryParse(txtid.Text, xid) Then Exit Sub
            datos = xid & ",'" & xcodigo & "','" & xnombre & "'," & xorigen & "," & xdestino & "," &
                    xkms.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & xlocorigen & "','" & xobserva & "','" & xestado & "'"
            ctrl.actualizaDato("spTramos_Update " & datos)
        End If
        ' The grid is reloaded after either write.
        VerDatos()
    End Sub
    Public Sub VerDatos()
        Dim qry As String = "Select * from V_Tramos"
        ctrl.LLenarGridview(dgvDatos, qry)
    End Sub

    Private Sub dgvDatos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDatos.CellContentClick

    End Sub

    ''' <summary>
    ''' Copies the current row into the form by column position 0 to 8, so this mapping depends on
    ''' the column order of V_Tramos. Any exception, such as CurrentCell being Nothing during a
    ''' reload, is swallowed.
    ''' </summary>
    Private Sub dgvDatos_SelectionChanged(sender As Object, e As EventArgs) Handles dgvDatos.SelectionChanged
        Try
            txtid.Text = Convert.ToString(dgvDatos.Item(0, dgvDatos.CurrentCell.RowIndex).Value)
            txtcodigo.Text = Convert.ToString(dgvDatos.Item(1, dgvDatos.CurrentCell.RowIndex).Value)
            txtnombre.Text = Convert.ToString(dgvDatos.Item(2, dgvDatos.CurrentCell.RowIndex).Value)
            cboorigen.Text = Convert.ToString(dgvDatos.Item(3, dgvDatos.CurrentCell.RowIndex).Value)
            cbodestino.Text = Convert.ToString(dgvDatos.Item(4, dgvDatos.CurrentCell.RowIndex).Value)
            txtkms.Text = Convert.ToString(dgvDatos.Item(5, dgvDatos.CurrentCell.RowIndex).Value)
            cbolocorigen.Text = Convert.ToString(dgvDatos.Item(6, dgvDatos.CurrentCell.RowIndex).Value)
            txtobserva.Text = Convert.ToString(dgvDatos.Item(7, dgvDatos.CurrentCell.RowIndex).Value)
            cboEstado.Text = Convert.ToString(dgvDatos.Item(8, dgvDatos.CurrentCell.RowIndex).Value)


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the flag is reset. The fields stay as they are, so the next save updates the id shown
    ''' in txtid.
    ''' </summary>
    Private Sub btncancelar_Click(sender As Object, e As EventArgs) Handles btncancelar.Click
        xnew = False
    End Sub

    ''' <summary>
    ''' Both combos are refilled after the dialog closes, so they reflect any change made to the
    ''' destinations.
    ''' </summary>
    Private Sub btnorigen_Click(sender As Object, e As EventArgs) Handles btnorigen.Click
        frmdestinos.ShowDialog()
        frmdestinos.Dispose()
        ctrl.LlenarCBO(cboorigen, "Select dest_nombre From T_Destinos Where dest_estado='Activo' Order by 1")
        ctrl.LlenarCBO(cbodestino, "Select dest_nombre From T_Destinos Where dest_estado='Activo' Order by 1")
    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub
End Class
