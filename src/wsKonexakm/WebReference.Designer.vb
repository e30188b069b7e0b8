Option Strict On
Option Explicit On


Namespace wsKonexakm
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(Namespace:="http://localhost/Track/", ConfigurationName:="wsKonexakm.KonexaTrackServiceIntegracionSoap")>  _
    Public Interface KonexaTrackServiceIntegracionSoap
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://localhost/Track/IniciaSesion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function IniciaSesion(ByVal vCuenta As String, ByVal vUsuario As String, ByVal vClave As String) As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://localhost/Track/IniciaSesion", ReplyAction:="*")>  _
        Function IniciaSesionAsync(ByVal vCuenta As String, ByVal vUsuario As String, ByVal vClave As String) As System.Threading.Tasks.Task(Of Integer)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://localhost/Track/MisUnidades", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function MisUnidades(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://localhost/Track/MisUnidades", ReplyAction:="*")>  _
        Function MisUnidadesAsync(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://localhost/Track/gps_data_historico", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function gps_data_historico(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal id_vehiculo As Integer, ByVal fecha_inicio As String, ByVal fecha_fin As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://localhost/Track/gps_data_historico", ReplyAction:="*")>  _
        Function gps_data_historicoAsync(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal id_vehiculo As Integer, ByVal fecha_inicio As String, ByVal fecha_fin As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://localhost/Track/gps_data_historico_usuario", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function gps_data_historico_usuario(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal fecha_inicio As String, ByVal fecha_fin As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://localhost/Track/gps_data_historico_usuario", ReplyAction:="*")>  _
        Function gps_data_historico_usuarioAsync(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal fecha_inicio As String, ByVal fecha_fin As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://localhost/Track/gps_data_kilometraje", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function gps_data_kilometraje(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal placa As String, ByVal fecha_inicio As String, ByVal fecha_fin As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://localhost/Track/gps_data_kilometraje", ReplyAction:="*")>  _
        Function gps_data_kilometrajeAsync(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal placa As String, ByVal fecha_inicio As String, ByVal fecha_fin As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://localhost/Track/salida_guardar", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function salida_guardar(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal placa As String, ByVal hora_inicio As String, ByVal observaciones As String, ByVal grupo_evaluacion As String, ByVal conductor As String, ByVal asistente As String) As System.Data.DataTable
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://localhost/Track/salida_guardar", ReplyAction:="*")>  _
        Function salida_guardarAsync(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal placa As String, ByVal hora_inicio As String, ByVal observaciones As String, ByVal grupo_evaluacion As String, ByVal conductor As String, ByVal asistente As String) As System.Threading.Tasks.Task(Of System.Data.DataTable)
        
    End Interface
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class KonexaTrackServiceIntegracionSoapClient
        Inherits System.ServiceModel.ClientBase(Of wsKonexakm.KonexaTrackServiceIntegracionSoap)
        Implements wsKonexakm.KonexaTrackServiceIntegracionSoap
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        Public Function IniciaSesion(ByVal vCuenta As String, ByVal vUsuario As String, ByVal vClave As String) As Integer Implements wsKonexakm.KonexaTrackServiceIntegracionSoap.IniciaSesion
            Return MyBase.Channel.IniciaSesion(vCuenta, vUsuario, vClave)
        End Function
        
        Public Function IniciaSesionAsync(ByVal vCuenta As String, ByVal vUsuario As String, ByVal vClave As String) As System.Threading.Tasks.Task(Of Integer) Implements wsKonexakm.KonexaTrackServiceIntegracionSoap.IniciaSesionAsync
            Return MyBase.Channel.IniciaSesionAsync(vCuenta, vUsuario, vClave)
        End Function
        
        Public Function MisUnidades(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String) As System.Data.DataTable Implements wsKonexakm.KonexaTrackServiceIntegracionSoap.MisUnidades
            Return MyBase.Channel.MisUnidades(cuenta, usuario, clave)
        End Function
        
        Public Function MisUnidadesAsync(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements wsKonexakm.KonexaTrackServiceIntegracionSoap.MisUnidadesAsync
            Return MyBase.Channel.MisUnidadesAsync(cuenta, usuario, clave)
        End Function
        
        Public Function gps_data_historico(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal id_vehiculo As Integer, ByVal fecha_inicio As String, ByVal fecha_fin As String) As System.Data.DataTable Implements wsKonexakm.KonexaTrackServiceIntegracionSoap.gps_data_historico
            Return MyBase.Channel.gps_data_historico(cuenta, usuario, clave, id_vehiculo, fecha_inicio, fecha_fin)
        End Function
        
        Public Function gps_data_historicoAsync(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal id_vehiculo As Integer, ByVal fecha_inicio As String, ByVal fecha_fin As String) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements wsKonexakm.KonexaTrackServiceIntegracionSoap.gps_data_historicoAsync
            Return MyBase.Channel.gps_data_historicoAsync(cuenta, usuario, clave, id_vehiculo, fecha_inicio, fecha_fin)
        End Function
        
        Public Function gps_data_historico_usuario(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal fecha_inicio As String, ByVal fecha_fin As String) As System.Data.DataTable Implements wsKonexakm.KonexaTrackServiceIntegracionSoap.gps_data_historico_usuario
            Return MyBase.Channel.gps_data_historico_usuario(cuenta, usuario, clave, fecha_inicio, fecha_fin)
        End Function
        
        Public Function gps_data_historico_usuarioAsync(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal fecha_inicio As String, ByVal fecha_fin As String) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements wsKonexakm.KonexaTrackServiceIntegracionSoap.gps_data_historico_usuarioAsync
            Return MyBase.Channel.gps_data_historico_usuarioAsync(cuenta, usuario, clave, fecha_inicio, fecha_fin)
        End Function
        
        Public Function gps_data_kilometraje(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal placa As String, ByVal fecha_inicio As String, ByVal fecha_fin As String) As System.Data.DataTable Implements wsKonexakm.KonexaTrackServiceIntegracionSoap.gps_data_kilometraje
            Return MyBase.Channel.gps_data_kilometraje(cuenta, usuario, clave, placa, fecha_inicio, fecha_fin)
        End Function
        
        Public Function gps_data_kilometrajeAsync(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal placa As String, ByVal fecha_inicio As String, ByVal fecha_fin As String) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements wsKonexakm.KonexaTrackServiceIntegracionSoap.gps_data_kilometrajeAsync
            Return MyBase.Channel.gps_data_kilometrajeAsync(cuenta, usuario, clave, placa, fecha_inicio, fecha_fin)
        End Function
        
        Public Function salida_guardar(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal placa As String, ByVal hora_inicio As String, ByVal observaciones As String, ByVal grupo_evaluacion As String, ByVal conductor As String, ByVal asistente As String) As System.Data.DataTable Implements wsKonexakm.KonexaTrackServiceIntegracionSoap.salida_guardar
            Return MyBase.Channel.salida_guardar(cuenta, usuario, clave, placa, hora_inicio, observaciones, grupo_evaluacion, conductor, asistente)
        End Function
        
        Public Function salida_guardarAsync(ByVal cuenta As String, ByVal usuario As String, ByVal clave As String, ByVal placa As String, ByVal hora_inicio As String, ByVal observaciones As String, ByVal grupo_evaluacion As String, ByVal conductor As String, ByVal asistente As String) As System.Threading.Tasks.Task(Of System.Data.DataTable) Implements wsKonexakm.KonexaTrackServiceIntegracionSoap.salida_guardarAsync
            Return MyBase.Channel.salida_guardarAsync(cuenta, usuario, clave, placa, hora_inicio, observaciones, grupo_evaluacion, conductor, asistente)
        End Function
    End Class
End Namespace
