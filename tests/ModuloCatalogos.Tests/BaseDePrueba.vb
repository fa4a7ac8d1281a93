Imports Torvavan.ConexionSQL

''' <summary>
''' La conexión de las pruebas de base de datos: el sustituto de SQL Server que levanta build-and-test.sh.
''' </summary>
Friend Module BaseDePrueba

    Friend Function NuevaConexion() As Conexion
        Return New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
    End Function

End Module
