''' <summary>What the permission screens read from the company's row.</summary>
Friend Module Empresa
    ''' <summary>The company's licensed feature codes (empresa.licencias); "" when it holds none.</summary>
    Friend Function CodigosLicencia(conexion As System.Data.OleDb.OleDbConnection) As String
        Dim lector As DataTableReader = New UtilidadesNet.ConexionNet(conexion).ConsultaBD_DataTableReader("SELECT licencias FROM empresa")
        Dim codigos As String = ""
        If lector.Read() AndAlso Not IsDBNull(lector("licencias")) Then codigos = CStr(lector("licencias"))
        lector.Close()
        Return codigos
    End Function
End Module
