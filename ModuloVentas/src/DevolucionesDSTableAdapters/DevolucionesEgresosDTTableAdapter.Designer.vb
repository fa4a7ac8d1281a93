Option Strict Off
Option Explicit On

Namespace DevolucionesDSTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class DevolucionesEgresosDTTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "DevolucionesEgresosDT"
            tableMapping.ColumnMappings.Add("folioDevolucion", "folioDevolucion")
            tableMapping.ColumnMappings.Add("codigoFormaPago", "codigoFormaPago")
            tableMapping.ColumnMappings.Add("codigoSucursal", "codigoSucursal")
            tableMapping.ColumnMappings.Add("codigoCaja", "codigoCaja")
            tableMapping.ColumnMappings.Add("codigoUsuarioCajero", "codigoUsuarioCajero")
            tableMapping.ColumnMappings.Add("fechaEgreso", "fechaEgreso")
            tableMapping.ColumnMappings.Add("fechaHoraEgreso", "fechaHoraEgreso")
            tableMapping.ColumnMappings.Add("numeroDocumento", "numeroDocumento")
            tableMapping.ColumnMappings.Add("numeroAutorizacion", "numeroAutorizacion")
            tableMapping.ColumnMappings.Add("importePago", "importePago")
            tableMapping.ColumnMappings.Add("tipoCambio", "tipoCambio")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[venDevolucionesEgresos] WHERE (([folioDevolucion] = @Origina"& _ 
                "l_folioDevolucion) AND ([codigoFormaPago] = @Original_codigoFormaPago) AND ([co"& _ 
                "digoSucursal] = @Original_codigoSucursal) AND ([codigoCaja] = @Original_codigoCa"& _ 
                "ja) AND ([codigoUsuarioCajero] = @Original_codigoUsuarioCajero) AND ((@IsNull_fe"& _ 
                "chaEgreso = 1 AND [fechaEgreso] IS NULL) OR ([fechaEgreso] = @Original_fechaEgre"& _ 
                "so)) AND ((@IsNull_fechaHoraEgreso = 1 AND [fechaHoraEgreso] IS NULL) OR ([fecha"& _ 
                "HoraEgreso] = @Original_fechaHoraEgreso)) AND ((@IsNull_numeroDocumento = 1 AND "& _ 
                "[numeroDocumento] IS NULL) OR ([numeroDocumento] = @Original_numeroDocumento)) A"& _ 
                "ND ((@IsNull_numeroAutorizacion = 1 AND [numeroAutorizacion] IS NULL) OR ([numer"& _ 
                "oAutorizacion] = @Original_numeroAutorizacion)) AND ([importePago] = @Original_i"& _ 
                "mportePago) AND ([tipoCambio] = @Original_tipoCambio))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_folioDevolucion", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioDevolucion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoFormaPago", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoFormaPago", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoCaja", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoCaja", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoUsuarioCajero", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoUsuarioCajero", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaEgreso", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaEgreso", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaEgreso", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaEgreso", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaHoraEgreso", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaHoraEgreso", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaHoraEgreso", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaHoraEgreso", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_numeroDocumento", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "numeroDocumento", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_numeroDocumento", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "numeroDocumento", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_numeroAutorizacion", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "numeroAutorizacion", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_numeroAutorizacion", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "numeroAutorizacion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importePago", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importePago", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tipoCambio", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoCambio", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[venDevolucionesEgresos] ([folioDevolucion], [codigoFormaPago]"& _ 
                ", [codigoSucursal], [codigoCaja], [codigoUsuarioCajero], [fechaEgreso], [fechaHo"& _ 
                "raEgreso], [numeroDocumento], [numeroAutorizacion], [importePago], [tipoCambio])"& _ 
                " VALUES (@folioDevolucion, @codigoFormaPago, @codigoSucursal, @codigoCaja, @codi"& _ 
                "goUsuarioCajero, @fechaEgreso, @fechaHoraEgreso, @numeroDocumento, @numeroAutori"& _ 
                "zacion, @importePago, @tipoCambio);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT folioDevolucion,"& _ 
                " codigoFormaPago, codigoSucursal, codigoCaja, codigoUsuarioCajero, fechaEgreso, "& _ 
                "fechaHoraEgreso, numeroDocumento, numeroAutorizacion, importePago, tipoCambio FR"& _ 
                "OM venDevolucionesEgresos WHERE (codigoFormaPago = @codigoFormaPago) AND (folioD"& _ 
                "evolucion = @folioDevolucion)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@folioDevolucion", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioDevolucion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoFormaPago", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoFormaPago", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoCaja", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoCaja", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoUsuarioCajero", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoUsuarioCajero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaEgreso", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaEgreso", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaHoraEgreso", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaHoraEgreso", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@numeroDocumento", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "numeroDocumento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@numeroAutorizacion", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "numeroAutorizacion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importePago", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importePago", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tipoCambio", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoCambio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[venDevolucionesEgresos] SET [folioDevolucion] = @folioDevolucion, ["& _ 
                "codigoFormaPago] = @codigoFormaPago, [codigoSucursal] = @codigoSucursal, [codigo"& _ 
                "Caja] = @codigoCaja, [codigoUsuarioCajero] = @codigoUsuarioCajero, [fechaEgreso]"& _ 
                " = @fechaEgreso, [fechaHoraEgreso] = @fechaHoraEgreso, [numeroDocumento] = @nume"& _ 
                "roDocumento, [numeroAutorizacion] = @numeroAutorizacion, [importePago] = @import"& _ 
                "ePago, [tipoCambio] = @tipoCambio WHERE (([folioDevolucion] = @Original_folioDev"& _ 
                "olucion) AND ([codigoFormaPago] = @Original_codigoFormaPago) AND ([codigoSucursa"& _ 
                "l] = @Original_codigoSucursal) AND ([codigoCaja] = @Original_codigoCaja) AND ([c"& _ 
                "odigoUsuarioCajero] = @Original_codigoUsuarioCajero) AND ((@IsNull_fechaEgreso ="& _ 
                " 1 AND [fechaEgreso] IS NULL) OR ([fechaEgreso] = @Original_fechaEgreso)) AND (("& _ 
                "@IsNull_fechaHoraEgreso = 1 AND [fechaHoraEgreso] IS NULL) OR ([fechaHoraEgreso]"& _ 
                " = @Original_fechaHoraEgreso)) AND ((@IsNull_numeroDocumento = 1 AND [numeroDocu"& _ 
                "mento] IS NULL) OR ([numeroDocumento] = @Original_numeroDocumento)) AND ((@IsNul"& _ 
                "l_numeroAutorizacion = 1 AND [numeroAutorizacion] IS NULL) OR ([numeroAutorizacio"& _ 
                "n] = @Original_numeroAutorizacion)) AND ([importePago] = @Original_importePago) "& _ 
                "AND ([tipoCambio] = @Original_tipoCambio));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT folioDevolucion,"& _ 
                " codigoFormaPago, codigoSucursal, codigoCaja, codigoUsuarioCajero, fechaEgreso, "& _ 
                "fechaHoraEgreso, numeroDocumento, numeroAutorizacion, importePago, tipoCambio FR"& _ 
                "OM venDevolucionesEgresos WHERE (codigoFormaPago = @codigoFormaPago) AND (folioD"& _ 
                "evolucion = @folioDevolucion)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@folioDevolucion", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioDevolucion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoFormaPago", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoFormaPago", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoCaja", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoCaja", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoUsuarioCajero", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoUsuarioCajero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaEgreso", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaEgreso", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaHoraEgreso", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaHoraEgreso", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@numeroDocumento", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "numeroDocumento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@numeroAutorizacion", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "numeroAutorizacion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importePago", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importePago", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tipoCambio", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoCambio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_folioDevolucion", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioDevolucion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoFormaPago", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoFormaPago", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoCaja", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoCaja", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoUsuarioCajero", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoUsuarioCajero", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaEgreso", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaEgreso", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaEgreso", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaEgreso", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaHoraEgreso", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaHoraEgreso", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaHoraEgreso", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaHoraEgreso", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_numeroDocumento", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "numeroDocumento", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_numeroDocumento", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "numeroDocumento", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_numeroAutorizacion", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "numeroAutorizacion", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_numeroAutorizacion", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "numeroAutorizacion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importePago", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importePago", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tipoCambio", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoCambio", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.ModuloVentas.My.MySettings.Default.BDBelvoVioDesarrolloConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT folioDevolucion, codigoFormaPago, codigoSucursal, codigoCaja, codigoUsuari"& _ 
                "oCajero, fechaEgreso, fechaHoraEgreso, numeroDocumento, numeroAutorizacion, impo"& _ 
                "rtePago, tipoCambio FROM dbo.venDevolucionesEgresos"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DevolucionesDS.DevolucionesEgresosDTDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DevolucionesDS.DevolucionesEgresosDTDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DevolucionesDS.DevolucionesEgresosDTDataTable = New DevolucionesDS.DevolucionesEgresosDTDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DevolucionesDS.DevolucionesEgresosDTDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DevolucionesDS) As Integer
            Return Me.Adapter.Update(dataSet, "DevolucionesEgresosDT")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_folioDevolucion As String, ByVal Original_codigoFormaPago As Short, ByVal Original_codigoSucursal As Integer, ByVal Original_codigoCaja As Short, ByVal Original_codigoUsuarioCajero As String, ByVal Original_fechaEgreso As Global.System.Nullable(Of Date), ByVal Original_fechaHoraEgreso As Global.System.Nullable(Of Date), ByVal Original_numeroDocumento As String, ByVal Original_numeroAutorizacion As String, ByVal Original_importePago As Decimal, ByVal Original_tipoCambio As Decimal) As Integer
            If (Original_folioDevolucion Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_folioDevolucion")
            Else
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_folioDevolucion,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_codigoFormaPago,Short)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_codigoSucursal,Integer)
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_codigoCaja,Short)
            If (Original_codigoUsuarioCajero Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoUsuarioCajero")
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_codigoUsuarioCajero,String)
            End If
            If (Original_fechaEgreso.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_fechaEgreso.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Original_fechaHoraEgreso.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_fechaHoraEgreso.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Original_numeroDocumento Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_numeroDocumento,String)
            End If
            If (Original_numeroAutorizacion Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_numeroAutorizacion,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_importePago,Decimal)
            Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_tipoCambio,Decimal)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal folioDevolucion As String, ByVal codigoFormaPago As Short, ByVal codigoSucursal As Integer, ByVal codigoCaja As Short, ByVal codigoUsuarioCajero As String, ByVal fechaEgreso As Global.System.Nullable(Of Date), ByVal fechaHoraEgreso As Global.System.Nullable(Of Date), ByVal numeroDocumento As String, ByVal numeroAutorizacion As String, ByVal importePago As Decimal, ByVal tipoCambio As Decimal) As Integer
            If (folioDevolucion Is Nothing) Then
                Throw New Global.System.ArgumentNullException("folioDevolucion")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(folioDevolucion,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(codigoFormaPago,Short)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(codigoSucursal,Integer)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(codigoCaja,Short)
            If (codigoUsuarioCajero Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoUsuarioCajero")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(codigoUsuarioCajero,String)
            End If
            If (fechaEgreso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(fechaEgreso.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (fechaHoraEgreso.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(fechaHoraEgreso.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (numeroDocumento Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(numeroDocumento,String)
            End If
            If (numeroAutorizacion Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(numeroAutorizacion,String)
            End If
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(importePago,Decimal)
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(tipoCambio,Decimal)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal folioDevolucion As String, ByVal codigoFormaPago As Short, ByVal codigoSucursal As Integer, ByVal codigoCaja As Short, ByVal codigoUsuarioCajero As String, ByVal fechaEgreso As Global.System.Nullable(Of Date), ByVal fechaHoraEgreso As Global.System.Nullable(Of Date), ByVal numeroDocumento As String, ByVal numeroAutorizacion As String, ByVal importePago As Decimal, ByVal tipoCambio As Decimal, ByVal Original_folioDevolucion As String, ByVal Original_codigoFormaPago As Short, ByVal Original_codigoSucursal As Integer, ByVal Original_codigoCaja As Short, ByVal Original_codigoUsuarioCajero As String, ByVal Original_fechaEgreso As Global.System.Nullable(Of Date), ByVal Original_fechaHoraEgreso As Global.System.Nullable(Of Date), ByVal Original_numeroDocumento As String, ByVal Original_numeroAutorizacion As String, ByVal Original_importePago As Decimal, ByVal Original_tipoCambio As Decimal) As Integer
            If (folioDevolucion Is Nothing) Then
                Throw New Global.System.ArgumentNullException("folioDevolucion")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(folioDevolucion,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(codigoFormaPago,Short)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(codigoSucursal,Integer)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(codigoCaja,Short)
            If (codigoUsuarioCajero Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoUsuarioCajero")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(codigoUsuarioCajero,String)
            End If
            If (fechaEgreso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(fechaEgreso.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (fechaHoraEgreso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(fechaHoraEgreso.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (numeroDocumento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(numeroDocumento,String)
            End If
            If (numeroAutorizacion Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(numeroAutorizacion,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(importePago,Decimal)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(tipoCambio,Decimal)
            If (Original_folioDevolucion Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_folioDevolucion")
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Original_folioDevolucion,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_codigoFormaPago,Short)
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Original_codigoSucursal,Integer)
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_codigoCaja,Short)
            If (Original_codigoUsuarioCajero Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoUsuarioCajero")
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_codigoUsuarioCajero,String)
            End If
            If (Original_fechaEgreso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_fechaEgreso.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Original_fechaHoraEgreso.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_fechaHoraEgreso.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Original_numeroDocumento Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_numeroDocumento,String)
            End If
            If (Original_numeroAutorizacion Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_numeroAutorizacion,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_importePago,Decimal)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_tipoCambio,Decimal)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal codigoSucursal As Integer, ByVal codigoCaja As Short, ByVal codigoUsuarioCajero As String, ByVal fechaEgreso As Global.System.Nullable(Of Date), ByVal fechaHoraEgreso As Global.System.Nullable(Of Date), ByVal numeroDocumento As String, ByVal numeroAutorizacion As String, ByVal importePago As Decimal, ByVal tipoCambio As Decimal, ByVal Original_folioDevolucion As String, ByVal Original_codigoFormaPago As Short, ByVal Original_codigoSucursal As Integer, ByVal Original_codigoCaja As Short, ByVal Original_codigoUsuarioCajero As String, ByVal Original_fechaEgreso As Global.System.Nullable(Of Date), ByVal Original_fechaHoraEgreso As Global.System.Nullable(Of Date), ByVal Original_numeroDocumento As String, ByVal Original_numeroAutorizacion As String, ByVal Original_importePago As Decimal, ByVal Original_tipoCambio As Decimal) As Integer
            Return Me.Update(Original_folioDevolucion, Original_codigoFormaPago, codigoSucursal, codigoCaja, codigoUsuarioCajero, fechaEgreso, fechaHoraEgreso, numeroDocumento, numeroAutorizacion, importePago, tipoCambio, Original_folioDevolucion, Original_codigoFormaPago, Original_codigoSucursal, Original_codigoCaja, Original_codigoUsuarioCajero, Original_fechaEgreso, Original_fechaHoraEgreso, Original_numeroDocumento, Original_numeroAutorizacion, Original_importePago, Original_tipoCambio)
        End Function
    End Class
    
End Namespace
