Imports System.Reflection
Imports System.Windows.Forms

''' <summary>Lo que comparten las pruebas de las pantallas de la caja.</summary>
Module PantallasDePrueba

    ''' <summary>Cierra los mensajes que la pantalla abre (cnfFrmMensajes) y anota su texto.</summary>
    Sub ContestarMensajes(ByVal mensajes As List(Of String))
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "cnfFrmMensajes" AndAlso f.Visible Then
                mensajes.Add(String.Join(" ", Todos(f).Where(Function(c) Not TypeOf c Is ButtonBase).Select(Function(c) c.Text)))
                f.DialogResult = DialogResult.OK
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

End Module
