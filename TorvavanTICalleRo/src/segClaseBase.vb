' Supplies shared state and a helper for catalog classes. The state is the database connection,
' the query mode that Operaciones checks when adding rows, a security item, and the update actions
' passed to the write routines. FillCombo binds a DataTable to a ComboBox and can keep the current
' selection.
Option Explicit On 
Option Strict On

Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing

Public Class segClaseBase

    ''' <summary>
    ''' In Operaciones, vUnRegistro limits the object to one row, while vTodosRegistros lets it hold
    ''' many.
    ''' </summary>
    Enum uTipoConsulta
        vUnRegistro = 1
        vTodosRegistros = 2
    End Enum

    Public Enum Derecho
        DerNoExiste = -1
        DerIndet = 0
        DerPermi = 1
        DerDeneg = 2
    End Enum

    Structure colores

        Public x As String
        Public Shared color As Color = Color.AliceBlue

    End Structure

    ''' <summary>
    ''' Operaciones uses vEliminar to choose deletion, which sends only the ID with an empty name.
    ''' </summary>
    Friend Enum uTipoActualizacion
        vGuardar = 1
        vEliminar = 2
    End Enum

    Friend lItemSeguridad As ItemSeguridad
    Friend muTipoConsulta As uTipoConsulta
    Friend lcnConexion As ConexionSQL.Conexion

    <System.Diagnostics.DebuggerStepThrough()> Public Sub New(ByVal cn As ConexionSQL.Conexion)
        Try
            ' Defaults to single-record mode. Derived constructors may override it afterwards.
            Me.muTipoConsulta = uTipoConsulta.vUnRegistro
            Me.lcnConexion = cn
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto base de catálogos.", ex)
        End Try
    End Sub

#Region " Combos "

    <System.Diagnostics.DebuggerStepThrough()> Friend Sub FillCombo( _
     ByRef cbo As ComboBox, ByVal bPreservaItemSeleccionado As Boolean, _
     ByVal dt As DataTable, ByVal sValueMember As String, ByVal sDisplayMember As String)
        Dim sCurrentItemID As Object
        Try
            With cbo
                ' The selection is read before rebinding because assigning a new DataSource
                ' changes the selected item.
                sCurrentItemID = .SelectedValue
                .DataSource = dt
                .ValueMember = sValueMember
                .DisplayMember = sDisplayMember
                ' Restores the previous value only when the caller asks for it and a value was
                ' selected before.
                If bPreservaItemSeleccionado AndAlso Not sCurrentItemID Is Nothing Then .SelectedValue = sCurrentItemID
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el combo con elementos", ex)
        End Try
    End Sub
#End Region

End Class
