Imports System.Reflection
Imports System.Windows.Forms
Imports Torvavan.ConexionSQL

''' <summary>Lo que comparten las pruebas de pantallas: las de la caja y, enlazado, las de compras e inventarios.</summary>
Module PantallasDePrueba

    ''' <summary>La configuración general 1 con el Administrador que entró, como la deja el acceso al programa.</summary>
    Function ConfiguracionConAcceso(ByVal cn As Conexion) As ModuloCatalogos.ConfiguracionGeneral
        Dim cnf As New ModuloCatalogos.ConfiguracionGeneral(cn)
        cnf.FillData(1)
        cnf.prUsuarioLogueado = New Torvavan.TI.CalleRo.UsuarioLogueado(cn, "torvavan")
        Assert.True(cnf.prUsuarioLogueado.Loguear("Administrador", "<password_admin>", 1))
        Return cnf
    End Function

    ''' <summary>
    ''' Cierra los mensajes que la pantalla abre (cnfFrmMensajes) y anota su texto; la respuesta sale de su
    ''' texto (OK si no se da).
    ''' </summary>
    Sub ContestarMensajes(ByVal mensajes As List(Of String), Optional ByVal respuesta As Func(Of String, DialogResult) = Nothing)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "cnfFrmMensajes" AndAlso f.Visible Then
                Dim texto As String = String.Join(" ", Todos(f).Where(Function(c) Not TypeOf c Is ButtonBase).Select(Function(c) c.Text))
                mensajes.Add(texto)
                f.DialogResult = If(respuesta Is Nothing, DialogResult.OK, respuesta(texto))
                f.Close()
            End If
        Next
    End Sub

    Private Function Todos(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(h) {h}.Concat(Todos(h)))
    End Function

    ''' <summary>Un control o un miembro de la pantalla, por su nombre.</summary>
    Function Miembro(ByVal f As Form, ByVal nombre As String) As Object
        Return f.GetType().GetProperty(nombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>Oprime un botón de la pantalla (de Windows Forms o de un sustituto) y deja que la pantalla lo atienda.</summary>
    Sub Oprimir(ByVal f As Form, ByVal boton As String)
        Dim b As Object = Miembro(f, boton)
        b.GetType().GetMethod("PerformClick", Type.EmptyTypes).Invoke(b, Nothing)
        Application.DoEvents()
    End Sub

End Module
