' The catalogue forms: each is FrmCatalogo over its own table.

Public Class FrmMarca
    Inherits FrmCatalogo
    Public Sub New()
        ' Only four strings are passed here, with no fifth column name after the name column.
        ' FrmEstUnidad, frmPresentacion, FrmUnidadMedida and FrmFamArt also pass four strings.
        MyBase.New("Marcas", "Marcas", "mar_id", "mar_nombre")
    End Sub
End Class

Public Class FrmModelo
    Inherits FrmCatalogo
    Public Sub New()
        ' A fifth string names the table's _estado column. FrmServicios, FrmCarroceria, FrmCCosto
        ' and frmdestinos also pass five strings.
        MyBase.New("Modelos de Unidad", "ModeloBus", "mod_id", "mod_nombre", "mod_estado")
    End Sub
End Class

Public Class FrmServicios
    Inherits FrmCatalogo
    Public Sub New()
        MyBase.New("Clases de Servicio", "CLASESERVICIO", "classerv_id", "classerv_nombre", "claserv_estado")
    End Sub
End Class

Public Class FrmEstUnidad
    Inherits FrmCatalogo
    Public Sub New()
        MyBase.New("Estados de Unidad", "EstadoUnidad", "estuni_id", "estuni_nombre")
    End Sub
End Class

Public Class FrmCarroceria
    Inherits FrmCatalogo
    Public Sub New()
        MyBase.New("Tipos de Carroceria", "TipoCarroceria", "tpcarr_id", "tpcarr_nombre", "tpcarr_estado")
    End Sub
End Class

Public Class FrmCCosto
    Inherits FrmCatalogo
    Public Sub New()
        ' The strings go to the FrmCatalogo constructor as written, so the table and column names
        ' must match the database spelling exactly.
        MyBase.New("Centros de Costos", "CCostos", "cc_id", "cc_nombre", "cc_estado")
    End Sub
End Class

Public Class frmdestinos
    Inherits FrmCatalogo
    Public Sub New()
        MyBase.New("Destinos", "T_Destinos", "dest_id", "dest_nombre", "dest_estado")
    End Sub
End Class

Public Class frmPresentacion
    Inherits FrmCatalogo
    Public Sub New()
        MyBase.New("Presentaciones", "Presentacion", "pres_id", "pres_nombre")
    End Sub
End Class

Public Class FrmUnidadMedida
    Inherits FrmCatalogo
    Public Sub New()
        MyBase.New("Unidades de Medida", "UnidadMedida", "um_id", "um_nombre")
    End Sub
End Class

Public Class FrmFamArt
    Inherits FrmCatalogo
    Public Sub New()
        MyBase.New("Familias de Articulos", "FamiliaArt", "fam_id", "fam_nombre")
    End Sub
End Class
