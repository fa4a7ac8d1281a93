Option Strict Off
Option Explicit On

Namespace PedidosDSTableAdapters
    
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
    Public Class PedidosDetDTTableAdapter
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
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "PedidosDetDT"
            tableMapping.ColumnMappings.Add("folioPedido", "folioPedido")
            tableMapping.ColumnMappings.Add("codigoSucursal", "codigoSucursal")
            tableMapping.ColumnMappings.Add("codigoProducto", "codigoProducto")
            tableMapping.ColumnMappings.Add("codigoRelacionado", "codigoRelacionado")
            tableMapping.ColumnMappings.Add("cantidadPedidaConCargo", "cantidadPedidaConCargo")
            tableMapping.ColumnMappings.Add("cantidadPedidaSinCargo", "cantidadPedidaSinCargo")
            tableMapping.ColumnMappings.Add("cantidadSurtida", "cantidadSurtida")
            tableMapping.ColumnMappings.Add("precioUnitario", "precioUnitario")
            tableMapping.ColumnMappings.Add("importeOferta", "importeOferta")
            tableMapping.ColumnMappings.Add("porcentajeOferta", "porcentajeOferta")
            tableMapping.ColumnMappings.Add("importeFinanciero", "importeFinanciero")
            tableMapping.ColumnMappings.Add("porcentajeFinanciero", "porcentajeFinanciero")
            tableMapping.ColumnMappings.Add("codigoTasaIVA", "codigoTasaIVA")
            tableMapping.ColumnMappings.Add("importeIVA", "importeIVA")
            tableMapping.ColumnMappings.Add("tasaIVA", "tasaIVA")
            tableMapping.ColumnMappings.Add("estatus", "estatus")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[pedPedidosDet] WHERE (([folioPedido] = @Original_folioPedido) AND"& _ 
                " ([codigoSucursal] = @Original_codigoSucursal) AND ([codigoProducto] = @Original_"& _ 
                "codigoProducto) AND ([codigoRelacionado] = @Original_codigoRelacionado) AND ([ca"& _ 
                "ntidadPedidaConCargo] = @Original_cantidadPedidaConCargo) AND ([cantidadPedidaSi"& _ 
                "nCargo] = @Original_cantidadPedidaSinCargo) AND ([cantidadSurtida] = @Original_c"& _ 
                "antidadSurtida) AND ([precioUnitario] = @Original_precioUnitario) AND ([importeO"& _ 
                "ferta] = @Original_importeOferta) AND ([porcentajeOferta] = @Original_porcentajeO"& _ 
                "ferta) AND ([importeFinanciero] = @Original_importeFinanciero) AND ([porcentajeF"& _ 
                "inanciero] = @Original_porcentajeFinanciero) AND ([codigoTasaIVA] = @Original_co"& _ 
                "digoTasaIVA) AND ([importeIVA] = @Original_importeIVA) AND ([tasaIVA] = @Original"& _ 
                "_tasaIVA) AND ([estatus] = @Original_estatus))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_folioPedido", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioPedido", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoRelacionado", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoRelacionado", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cantidadPedidaConCargo", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidadPedidaConCargo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cantidadPedidaSinCargo", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidadPedidaSinCargo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cantidadSurtida", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidadSurtida", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_precioUnitario", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioUnitario", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeOferta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeOferta", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_porcentajeOferta", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeOferta", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeFinanciero", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeFinanciero", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_porcentajeFinanciero", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeFinanciero", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoTasaIVA", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoTasaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeIVA", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tasaIVA", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tasaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_estatus", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "estatus", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[pedPedidosDet] ([folioPedido], [codigoSucursal], [codigoProduc"& _ 
                "to], [codigoRelacionado], [cantidadPedidaConCargo], [cantidadPedidaSinCargo], [c"& _ 
                "antidadSurtida], [precioUnitario], [importeOferta], [porcentajeOferta], [importe"& _ 
                "Financiero], [porcentajeFinanciero], [codigoTasaIVA], [importeIVA], [tasaIVA], ["& _ 
                "estatus]) VALUES (@folioPedido, @codigoSucursal, @codigoProducto, @codigoRelacio"& _ 
                "nado, @cantidadPedidaConCargo, @cantidadPedidaSinCargo, @cantidadSurtida, @preci"& _ 
                "oUnitario, @importeOferta, @porcentajeOferta, @importeFinanciero, @porcentajeFina"& _ 
                "nciero, @codigoTasaIVA, @importeIVA, @tasaIVA, @estatus);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT f"& _ 
                "olioPedido, codigoSucursal, codigoProducto, codigoRelacionado, cantidadPedidaCon"& _ 
                "Cargo, cantidadPedidaSinCargo, cantidadSurtida, precioUnitario, importeOferta, p"& _ 
                "orcentajeOferta, importeFinanciero, porcentajeFinanciero, codigoTasaIVA, importeI"& _ 
                "VA, tasaIVA, estatus FROM pedPedidosDet WHERE (codigoProducto = @codigoProducto)"& _ 
                " AND (codigoSucursal = @codigoSucursal) AND (folioPedido = @folioPedido)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@folioPedido", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioPedido", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoRelacionado", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoRelacionado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cantidadPedidaConCargo", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidadPedidaConCargo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cantidadPedidaSinCargo", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidadPedidaSinCargo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cantidadSurtida", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidadSurtida", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@precioUnitario", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioUnitario", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeOferta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeOferta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@porcentajeOferta", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeOferta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeFinanciero", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeFinanciero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@porcentajeFinanciero", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeFinanciero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoTasaIVA", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoTasaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeIVA", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tasaIVA", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tasaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@estatus", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "estatus", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[pedPedidosDet] SET [folioPedido] = @folioPedido, [codigoSucursal] "& _ 
                "= @codigoSucursal, [codigoProducto] = @codigoProducto, [codigoRelacionado] = @co"& _ 
                "digoRelacionado, [cantidadPedidaConCargo] = @cantidadPedidaConCargo, [cantidadPe"& _ 
                "didaSinCargo] = @cantidadPedidaSinCargo, [cantidadSurtida] = @cantidadSurtida, ["& _ 
                "precioUnitario] = @precioUnitario, [importeOferta] = @importeOferta, [porcentaje"& _ 
                "Oferta] = @porcentajeOferta, [importeFinanciero] = @importeFinanciero, [porcentaj"& _ 
                "eFinanciero] = @porcentajeFinanciero, [codigoTasaIVA] = @codigoTasaIVA, [importe"& _ 
                "IVA] = @importeIVA, [tasaIVA] = @tasaIVA, [estatus] = @estatus WHERE (([folioPedi"& _ 
                "do] = @Original_folioPedido) AND ([codigoSucursal] = @Original_codigoSucursal) A"& _ 
                "ND ([codigoProducto] = @Original_codigoProducto) AND ([codigoRelacionado] = @Ori"& _ 
                "ginal_codigoRelacionado) AND ([cantidadPedidaConCargo] = @Original_cantidadPedid"& _ 
                "aConCargo) AND ([cantidadPedidaSinCargo] = @Original_cantidadPedidaSinCargo) AND"& _ 
                " ([cantidadSurtida] = @Original_cantidadSurtida) AND ([precioUnitario] = @Origin"& _ 
                "al_precioUnitario) AND ([importeOferta] = @Original_importeOferta) AND ([porcent"& _ 
                "ajeOferta] = @Original_porcentajeOferta) AND ([importeFinanciero] = @Original_im"& _ 
                "porteFinanciero) AND ([porcentajeFinanciero] = @Original_porcentajeFinanciero) A"& _ 
                "ND ([codigoTasaIVA] = @Original_codigoTasaIVA) AND ([importeIVA] = @Original_imp"& _ 
                "orteIVA) AND ([tasaIVA] = @Original_tasaIVA) AND ([estatus] = @Original_estatus)"& _ 
                ");"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT folioPedido, codigoSucursal, codigoProducto, codigoRelac"& _ 
                "ionado, cantidadPedidaConCargo, cantidadPedidaSinCargo, cantidadSurtida, precioU"& _ 
                "nitario, importeOferta, porcentajeOferta, importeFinanciero, porcentajeFinancier"& _ 
                "o, codigoTasaIVA, importeIVA, tasaIVA, estatus FROM pedPedidosDet WHERE (codigoP"& _ 
                "roducto = @codigoProducto) AND (codigoSucursal = @codigoSucursal) AND (folioPedid"& _ 
                "o = @folioPedido)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@folioPedido", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioPedido", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoRelacionado", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoRelacionado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cantidadPedidaConCargo", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidadPedidaConCargo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cantidadPedidaSinCargo", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidadPedidaSinCargo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cantidadSurtida", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidadSurtida", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@precioUnitario", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioUnitario", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeOferta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeOferta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@porcentajeOferta", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeOferta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeFinanciero", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeFinanciero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@porcentajeFinanciero", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeFinanciero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoTasaIVA", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoTasaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeIVA", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tasaIVA", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tasaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@estatus", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "estatus", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_folioPedido", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioPedido", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoRelacionado", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoRelacionado", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cantidadPedidaConCargo", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidadPedidaConCargo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cantidadPedidaSinCargo", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidadPedidaSinCargo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cantidadSurtida", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidadSurtida", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_precioUnitario", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioUnitario", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeOferta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeOferta", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_porcentajeOferta", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeOferta", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeFinanciero", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeFinanciero", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_porcentajeFinanciero", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeFinanciero", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoTasaIVA", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoTasaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeIVA", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tasaIVA", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tasaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_estatus", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "estatus", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = My.MySettings.Default.BDBelvoVioConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT folioPedido, codigoSucursal, codigoProducto, codigoRelacionado, cantidadPe"& _ 
                "didaConCargo, cantidadPedidaSinCargo, cantidadSurtida, precioUnitario, importeOf"& _ 
                "erta, porcentajeOferta, importeFinanciero, porcentajeFinanciero, codigoTasaIVA, "& _ 
                "importeIVA, tasaIVA, estatus FROM dbo.pedPedidosDet"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As PedidosDS.PedidosDetDTDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As PedidosDS.PedidosDetDTDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As PedidosDS.PedidosDetDTDataTable = New PedidosDS.PedidosDetDTDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As PedidosDS.PedidosDetDTDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As PedidosDS) As Integer
            Return Me.Adapter.Update(dataSet, "PedidosDetDT")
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
        Public Overloads Overridable Function Delete(ByVal Original_folioPedido As String, ByVal Original_codigoSucursal As Integer, ByVal Original_codigoProducto As Integer, ByVal Original_codigoRelacionado As String, ByVal Original_cantidadPedidaConCargo As Short, ByVal Original_cantidadPedidaSinCargo As Short, ByVal Original_cantidadSurtida As Short, ByVal Original_precioUnitario As Decimal, ByVal Original_importeOferta As Decimal, ByVal Original_porcentajeOferta As Decimal, ByVal Original_importeFinanciero As Decimal, ByVal Original_porcentajeFinanciero As Decimal, ByVal Original_codigoTasaIVA As Short, ByVal Original_importeIVA As Decimal, ByVal Original_tasaIVA As Decimal, ByVal Original_estatus As String) As Integer
            If (Original_folioPedido Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_folioPedido")
            Else
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_folioPedido,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_codigoSucursal,Integer)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_codigoProducto,Integer)
            If (Original_codigoRelacionado Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoRelacionado")
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_codigoRelacionado,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_cantidadPedidaConCargo,Short)
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_cantidadPedidaSinCargo,Short)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_cantidadSurtida,Short)
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_precioUnitario,Decimal)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_importeOferta,Decimal)
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_porcentajeOferta,Decimal)
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_importeFinanciero,Decimal)
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_porcentajeFinanciero,Decimal)
            Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_codigoTasaIVA,Short)
            Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_importeIVA,Decimal)
            Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_tasaIVA,Decimal)
            If (Original_estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_estatus")
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_estatus,String)
            End If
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
        Public Overloads Overridable Function Insert(ByVal folioPedido As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal cantidadPedidaConCargo As Short, ByVal cantidadPedidaSinCargo As Short, ByVal cantidadSurtida As Short, ByVal precioUnitario As Decimal, ByVal importeOferta As Decimal, ByVal porcentajeOferta As Decimal, ByVal importeFinanciero As Decimal, ByVal porcentajeFinanciero As Decimal, ByVal codigoTasaIVA As Short, ByVal importeIVA As Decimal, ByVal tasaIVA As Decimal, ByVal estatus As String) As Integer
            If (folioPedido Is Nothing) Then
                Throw New Global.System.ArgumentNullException("folioPedido")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(folioPedido,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(codigoSucursal,Integer)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(codigoProducto,Integer)
            If (codigoRelacionado Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoRelacionado")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(codigoRelacionado,String)
            End If
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(cantidadPedidaConCargo,Short)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(cantidadPedidaSinCargo,Short)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(cantidadSurtida,Short)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(precioUnitario,Decimal)
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(importeOferta,Decimal)
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(porcentajeOferta,Decimal)
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(importeFinanciero,Decimal)
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(porcentajeFinanciero,Decimal)
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(codigoTasaIVA,Short)
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(importeIVA,Decimal)
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(tasaIVA,Decimal)
            If (estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("estatus")
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(estatus,String)
            End If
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
        Public Overloads Overridable Function Update(ByVal folioPedido As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal cantidadPedidaConCargo As Short, ByVal cantidadPedidaSinCargo As Short, ByVal cantidadSurtida As Short, ByVal precioUnitario As Decimal, ByVal importeOferta As Decimal, ByVal porcentajeOferta As Decimal, ByVal importeFinanciero As Decimal, ByVal porcentajeFinanciero As Decimal, ByVal codigoTasaIVA As Short, ByVal importeIVA As Decimal, ByVal tasaIVA As Decimal, ByVal estatus As String, ByVal Original_folioPedido As String, ByVal Original_codigoSucursal As Integer, ByVal Original_codigoProducto As Integer, ByVal Original_codigoRelacionado As String, ByVal Original_cantidadPedidaConCargo As Short, ByVal Original_cantidadPedidaSinCargo As Short, ByVal Original_cantidadSurtida As Short, ByVal Original_precioUnitario As Decimal, ByVal Original_importeOferta As Decimal, ByVal Original_porcentajeOferta As Decimal, ByVal Original_importeFinanciero As Decimal, ByVal Original_porcentajeFinanciero As Decimal, ByVal Original_codigoTasaIVA As Short, ByVal Original_importeIVA As Decimal, ByVal Original_tasaIVA As Decimal, ByVal Original_estatus As String) As Integer
            If (folioPedido Is Nothing) Then
                Throw New Global.System.ArgumentNullException("folioPedido")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(folioPedido,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(codigoSucursal,Integer)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(codigoProducto,Integer)
            If (codigoRelacionado Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoRelacionado")
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(codigoRelacionado,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(cantidadPedidaConCargo,Short)
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(cantidadPedidaSinCargo,Short)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(cantidadSurtida,Short)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(precioUnitario,Decimal)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(importeOferta,Decimal)
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(porcentajeOferta,Decimal)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(importeFinanciero,Decimal)
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(porcentajeFinanciero,Decimal)
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(codigoTasaIVA,Short)
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(importeIVA,Decimal)
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(tasaIVA,Decimal)
            If (estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("estatus")
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(estatus,String)
            End If
            If (Original_folioPedido Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_folioPedido")
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_folioPedido,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_codigoSucursal,Integer)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_codigoProducto,Integer)
            If (Original_codigoRelacionado Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoRelacionado")
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_codigoRelacionado,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_cantidadPedidaConCargo,Short)
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_cantidadPedidaSinCargo,Short)
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_cantidadSurtida,Short)
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_precioUnitario,Decimal)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_importeOferta,Decimal)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_porcentajeOferta,Decimal)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_importeFinanciero,Decimal)
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_porcentajeFinanciero,Decimal)
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_codigoTasaIVA,Short)
            Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_importeIVA,Decimal)
            Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Original_tasaIVA,Decimal)
            If (Original_estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_estatus")
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_estatus,String)
            End If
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
        Public Overloads Overridable Function Update(ByVal cantidadPedidaConCargo As Short, ByVal cantidadPedidaSinCargo As Short, ByVal cantidadSurtida As Short, ByVal precioUnitario As Decimal, ByVal importeOferta As Decimal, ByVal porcentajeOferta As Decimal, ByVal importeFinanciero As Decimal, ByVal porcentajeFinanciero As Decimal, ByVal codigoTasaIVA As Short, ByVal importeIVA As Decimal, ByVal tasaIVA As Decimal, ByVal estatus As String, ByVal Original_folioPedido As String, ByVal Original_codigoSucursal As Integer, ByVal Original_codigoProducto As Integer, ByVal Original_codigoRelacionado As String, ByVal Original_cantidadPedidaConCargo As Short, ByVal Original_cantidadPedidaSinCargo As Short, ByVal Original_cantidadSurtida As Short, ByVal Original_precioUnitario As Decimal, ByVal Original_importeOferta As Decimal, ByVal Original_porcentajeOferta As Decimal, ByVal Original_importeFinanciero As Decimal, ByVal Original_porcentajeFinanciero As Decimal, ByVal Original_codigoTasaIVA As Short, ByVal Original_importeIVA As Decimal, ByVal Original_tasaIVA As Decimal, ByVal Original_estatus As String) As Integer
            Return Me.Update(Original_folioPedido, Original_codigoSucursal, Original_codigoProducto, Original_codigoRelacionado, cantidadPedidaConCargo, cantidadPedidaSinCargo, cantidadSurtida, precioUnitario, importeOferta, porcentajeOferta, importeFinanciero, porcentajeFinanciero, codigoTasaIVA, importeIVA, tasaIVA, estatus, Original_folioPedido, Original_codigoSucursal, Original_codigoProducto, Original_codigoRelacionado, Original_cantidadPedidaConCargo, Original_cantidadPedidaSinCargo, Original_cantidadSurtida, Original_precioUnitario, Original_importeOferta, Original_porcentajeOferta, Original_importeFinanciero, Original_porcentajeFinanciero, Original_codigoTasaIVA, Original_importeIVA, Original_tasaIVA, Original_estatus)
        End Function
    End Class
    
End Namespace
