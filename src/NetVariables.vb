Imports System.Configuration

''' <summary>
''' The working company's values, from App.config's appSettings, and the report being shown.
''' </summary>
Module NetVariables

    Public Glb_Id_Empresa As String = ConfigurationManager.AppSettings("Glb_Id_Empresa")
    ''' <summary>The type of the branches that accounting works with (Sucursales.Tipo).</summary>
    Public Glb_TipoSucursales_Contabilidad As String = ConfigurationManager.AppSettings("Glb_TipoSucursales_Contabilidad")
    Public Glb_DomicilioEmpresa As String = ConfigurationManager.AppSettings("Glb_DomicilioEmpresa")
    ''' <summary>The folder of the .rpt files; each program keeps its reports in a subfolder.</summary>
    Public GlbRutaAccesoReportes As String = ConfigurationManager.AppSettings("GlbRutaAccesoReportes")
    ''' <summary>This program's subfolder of GlbRutaAccesoReportes.</summary>
    Public Glb_Modulo As String = ConfigurationManager.AppSettings("Glb_Modulo")
    ''' <summary>The company's suffix of the report files (CFDI33_A_&lt;prefix&gt;.rpt).</summary>
    Public Glb_Prefijo_Reporte As String = ConfigurationManager.AppSettings("Glb_Prefijo_Reporte")
    ''' <summary>The .rpt file of the report being shown.</summary>
    Public NombreReporteCrystal As String = ""
    ''' <summary>The client last chosen in frmSelCliente, and the name of the one last looked up.</summary>
    Public Glb_IdCliente As String = ""
    Public Glb_NombreCliente As String = ""

End Module
