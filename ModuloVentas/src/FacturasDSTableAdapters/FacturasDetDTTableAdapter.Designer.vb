Option Strict Off
Option Explicit On

Namespace FacturasDSTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class FacturasDetDTTableAdapter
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
            tableMapping.DataSetTable = "FacturasDetDT"
            tableMapping.ColumnMappings.Add("folioFactura", "folioFactura")
            tableMapping.ColumnMappings.Add("codigoSucursal", "codigoSucursal")
            tableMapping.ColumnMappings.Add("codigoProducto", "codigoProducto")
            tableMapping.ColumnMappings.Add("renglon", "renglon")
            tableMapping.ColumnMappings.Add("codigoRelacionado", "codigoRelacionado")
            tableMapping.ColumnMappings.Add("cantidad", "cantidad")
            tableMapping.ColumnMappings.Add("precioUnitario", "precioUnitario")
            tableMapping.ColumnMappings.Add("importeDescuento", "importeDescuento")
            tableMapping.ColumnMappings.Add("porcentajeDescuento", "porcentajeDescuento")
            tableMapping.ColumnMappings.Add("codigoTasaIVA", "codigoTasaIVA")
            tableMapping.ColumnMappings.Add("porcentajeTasaIVA", "porcentajeTasaIVA")
            tableMapping.ColumnMappings.Add("importeTasaIVA", "importeTasaIVA")
            tableMapping.ColumnMappings.Add("importeCopago", "importeCopago")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[venFacturasDet] WHERE (([folioFactura] = @Original_folioFactu"& _ 
                "ra) AND ([codigoSucursal] = @Original_codigoSucursal) AND ([codigoProducto] = @O"& _ 
                "riginal_codigoProducto) AND ([renglon] = @Original_renglon) AND ([codigoRelacion"& _ 
                "ado] = @Original_codigoRelacionado) AND ([cantidad] = @Original_cantidad) AND ([p"& _ 
                "recioUnitario] = @Original_precioUnitario) AND ([importeDescuento] = @Original_i"& _ 
                "mporteDescuento) AND ([porcentajeDescuento] = @Original_porcentajeDescuento) AND"& _ 
                " ([codigoTasaIVA] = @Original_codigoTasaIVA) AND ([porcentajeTasaIVA] = @Origina"& _ 
                "l_porcentajeTasaIVA) AND ([importeTasaIVA] = @Original_importeTasaIVA) AND ([imp"& _ 
                "orteCopago] = @Original_importeCopago))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_folioFactura", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioFactura", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_renglon", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "renglon", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoRelacionado", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoRelacionado", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cantidad", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidad", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_precioUnitario", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioUnitario", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeDescuento", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeDescuento", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_porcentajeDescuento", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeDescuento", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoTasaIVA", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoTasaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_porcentajeTasaIVA", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeTasaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeTasaIVA", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeTasaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeCopago", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeCopago", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[venFacturasDet] ([folioFactura], [codigoSucursal], [codigoProd"& _ 
                "ucto], [renglon], [codigoRelacionado], [cantidad], [precioUnitario], [importeDes"& _ 
                "cuento], [porcentajeDescuento], [codigoTasaIVA], [porcentajeTasaIVA], [importeTas"& _ 
                "aIVA], [importeCopago]) VALUES (@folioFactura, @codigoSucursal, @codigoProducto,"& _ 
                " @renglon, @codigoRelacionado, @cantidad, @precioUnitario, @importeDescuento, @p"& _ 
                "orcentajeDescuento, @codigoTasaIVA, @porcentajeTasaIVA, @importeTasaIVA, @importe"& _ 
                "Copago);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT folioFactura, codigoSucursal, codigoProducto, renglon,"& _ 
                " codigoRelacionado, cantidad, precioUnitario, importeDescuento, porcentajeDescuen"& _ 
                "to, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, importeCopago FROM venFact"& _ 
                "urasDet WHERE (codigoProducto = @codigoProducto) AND (codigoSucursal = @codigoSu"& _ 
                "cursal) AND (folioFactura = @folioFactura) AND (renglon = @renglon)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@folioFactura", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioFactura", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@renglon", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "renglon", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoRelacionado", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoRelacionado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cantidad", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidad", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@precioUnitario", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioUnitario", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeDescuento", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeDescuento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@porcentajeDescuento", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeDescuento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoTasaIVA", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoTasaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@porcentajeTasaIVA", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeTasaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeTasaIVA", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeTasaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeCopago", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeCopago", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[venFacturasDet] SET [folioFactura] = @folioFactura, [codigoSucursal"& _ 
                "] = @codigoSucursal, [codigoProducto] = @codigoProducto, [renglon] = @renglon, ["& _ 
                "codigoRelacionado] = @codigoRelacionado, [cantidad] = @cantidad, [precioUnitario]"& _ 
                " = @precioUnitario, [importeDescuento] = @importeDescuento, [porcentajeDescuento"& _ 
                "] = @porcentajeDescuento, [codigoTasaIVA] = @codigoTasaIVA, [porcentajeTasaIVA] "& _ 
                "= @porcentajeTasaIVA, [importeTasaIVA] = @importeTasaIVA, [importeCopago] = @imp"& _ 
                "orteCopago WHERE (([folioFactura] = @Original_folioFactura) AND ([codigoSucursal"& _ 
                "] = @Original_codigoSucursal) AND ([codigoProducto] = @Original_codigoProducto) "& _ 
                "AND ([renglon] = @Original_renglon) AND ([codigoRelacionado] = @Original_codigoR"& _ 
                "elacionado) AND ([cantidad] = @Original_cantidad) AND ([precioUnitario] = @Origi"& _ 
                "nal_precioUnitario) AND ([importeDescuento] = @Original_importeDescuento) AND (["& _ 
                "porcentajeDescuento] = @Original_porcentajeDescuento) AND ([codigoTasaIVA] = @Or"& _ 
                "iginal_codigoTasaIVA) AND ([porcentajeTasaIVA] = @Original_porcentajeTasaIVA) AN"& _ 
                "D ([importeTasaIVA] = @Original_importeTasaIVA) AND ([importeCopago] = @Original"& _ 
                "_importeCopago));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT folioFactura, codigoSucursal, codigoProducto,"& _ 
                " renglon, codigoRelacionado, cantidad, precioUnitario, importeDescuento, porcent"& _ 
                "ajeDescuento, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, importeCopago FR"& _ 
                "OM venFacturasDet WHERE (codigoProducto = @codigoProducto) AND (codigoSucursal ="& _ 
                " @codigoSucursal) AND (folioFactura = @folioFactura) AND (renglon = @renglon)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@folioFactura", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioFactura", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@renglon", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "renglon", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoRelacionado", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoRelacionado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cantidad", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidad", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@precioUnitario", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioUnitario", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeDescuento", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeDescuento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@porcentajeDescuento", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeDescuento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoTasaIVA", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoTasaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@porcentajeTasaIVA", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeTasaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeTasaIVA", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeTasaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeCopago", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeCopago", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_folioFactura", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioFactura", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_renglon", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "renglon", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoRelacionado", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoRelacionado", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cantidad", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cantidad", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_precioUnitario", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioUnitario", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeDescuento", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeDescuento", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_porcentajeDescuento", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeDescuento", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoTasaIVA", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoTasaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_porcentajeTasaIVA", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "porcentajeTasaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeTasaIVA", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeTasaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeCopago", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeCopago", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.ModuloVentas.My.MySettings.Default.BDBelvoVioDesarrolloConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT folioFactura, codigoSucursal, codigoProducto, renglon, codigoRelacionado, "& _ 
                "cantidad, precioUnitario, importeDescuento, porcentajeDescuento, codigoTasaIVA, "& _ 
                "porcentajeTasaIVA, importeTasaIVA, importeCopago FROM dbo.venFacturasDet"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As FacturasDS.FacturasDetDTDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As FacturasDS.FacturasDetDTDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As FacturasDS.FacturasDetDTDataTable = New FacturasDS.FacturasDetDTDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As FacturasDS.FacturasDetDTDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As FacturasDS) As Integer
            Return Me.Adapter.Update(dataSet, "FacturasDetDT")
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
        Public Overloads Overridable Function Delete(ByVal Original_folioFactura As String, ByVal Original_codigoSucursal As Integer, ByVal Original_codigoProducto As Integer, ByVal Original_renglon As Short, ByVal Original_codigoRelacionado As String, ByVal Original_cantidad As Decimal, ByVal Original_precioUnitario As Decimal, ByVal Original_importeDescuento As Decimal, ByVal Original_porcentajeDescuento As Decimal, ByVal Original_codigoTasaIVA As Short, ByVal Original_porcentajeTasaIVA As Decimal, ByVal Original_importeTasaIVA As Decimal, ByVal Original_importeCopago As Decimal) As Integer
            If (Original_folioFactura Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_folioFactura")
            Else
                Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_folioFactura,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_codigoSucursal,Integer)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_codigoProducto,Integer)
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_renglon,Short)
            If (Original_codigoRelacionado Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoRelacionado")
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_codigoRelacionado,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_cantidad,Decimal)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_precioUnitario,Decimal)
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_importeDescuento,Decimal)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_porcentajeDescuento,Decimal)
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_codigoTasaIVA,Short)
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_porcentajeTasaIVA,Decimal)
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_importeTasaIVA,Decimal)
            Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_importeCopago,Decimal)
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
        Public Overloads Overridable Function Insert(ByVal folioFactura As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal renglon As Short, ByVal codigoRelacionado As String, ByVal cantidad As Decimal, ByVal precioUnitario As Decimal, ByVal importeDescuento As Decimal, ByVal porcentajeDescuento As Decimal, ByVal codigoTasaIVA As Short, ByVal porcentajeTasaIVA As Decimal, ByVal importeTasaIVA As Decimal, ByVal importeCopago As Decimal) As Integer
            If (folioFactura Is Nothing) Then
                Throw New Global.System.ArgumentNullException("folioFactura")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(folioFactura,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(codigoSucursal,Integer)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(codigoProducto,Integer)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(renglon,Short)
            If (codigoRelacionado Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoRelacionado")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(codigoRelacionado,String)
            End If
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(cantidad,Decimal)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(precioUnitario,Decimal)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(importeDescuento,Decimal)
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(porcentajeDescuento,Decimal)
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(codigoTasaIVA,Short)
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(porcentajeTasaIVA,Decimal)
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(importeTasaIVA,Decimal)
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(importeCopago,Decimal)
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
        Public Overloads Overridable Function Update(ByVal folioFactura As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal renglon As Short, ByVal codigoRelacionado As String, ByVal cantidad As Decimal, ByVal precioUnitario As Decimal, ByVal importeDescuento As Decimal, ByVal porcentajeDescuento As Decimal, ByVal codigoTasaIVA As Short, ByVal porcentajeTasaIVA As Decimal, ByVal importeTasaIVA As Decimal, ByVal importeCopago As Decimal, ByVal Original_folioFactura As String, ByVal Original_codigoSucursal As Integer, ByVal Original_codigoProducto As Integer, ByVal Original_renglon As Short, ByVal Original_codigoRelacionado As String, ByVal Original_cantidad As Decimal, ByVal Original_precioUnitario As Decimal, ByVal Original_importeDescuento As Decimal, ByVal Original_porcentajeDescuento As Decimal, ByVal Original_codigoTasaIVA As Short, ByVal Original_porcentajeTasaIVA As Decimal, ByVal Original_importeTasaIVA As Decimal, ByVal Original_importeCopago As Decimal) As Integer
            If (folioFactura Is Nothing) Then
                Throw New Global.System.ArgumentNullException("folioFactura")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(folioFactura,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(codigoSucursal,Integer)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(codigoProducto,Integer)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(renglon,Short)
            If (codigoRelacionado Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoRelacionado")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(codigoRelacionado,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(cantidad,Decimal)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(precioUnitario,Decimal)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(importeDescuento,Decimal)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(porcentajeDescuento,Decimal)
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(codigoTasaIVA,Short)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(porcentajeTasaIVA,Decimal)
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(importeTasaIVA,Decimal)
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(importeCopago,Decimal)
            If (Original_folioFactura Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_folioFactura")
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Original_folioFactura,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_codigoSucursal,Integer)
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_codigoProducto,Integer)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_renglon,Short)
            If (Original_codigoRelacionado Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoRelacionado")
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_codigoRelacionado,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_cantidad,Decimal)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_precioUnitario,Decimal)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_importeDescuento,Decimal)
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_porcentajeDescuento,Decimal)
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_codigoTasaIVA,Short)
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_porcentajeTasaIVA,Decimal)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_importeTasaIVA,Decimal)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_importeCopago,Decimal)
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
        Public Overloads Overridable Function Update(ByVal codigoRelacionado As String, ByVal cantidad As Decimal, ByVal precioUnitario As Decimal, ByVal importeDescuento As Decimal, ByVal porcentajeDescuento As Decimal, ByVal codigoTasaIVA As Short, ByVal porcentajeTasaIVA As Decimal, ByVal importeTasaIVA As Decimal, ByVal importeCopago As Decimal, ByVal Original_folioFactura As String, ByVal Original_codigoSucursal As Integer, ByVal Original_codigoProducto As Integer, ByVal Original_renglon As Short, ByVal Original_codigoRelacionado As String, ByVal Original_cantidad As Decimal, ByVal Original_precioUnitario As Decimal, ByVal Original_importeDescuento As Decimal, ByVal Original_porcentajeDescuento As Decimal, ByVal Original_codigoTasaIVA As Short, ByVal Original_porcentajeTasaIVA As Decimal, ByVal Original_importeTasaIVA As Decimal, ByVal Original_importeCopago As Decimal) As Integer
            Return Me.Update(Original_folioFactura, Original_codigoSucursal, Original_codigoProducto, Original_renglon, codigoRelacionado, cantidad, precioUnitario, importeDescuento, porcentajeDescuento, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, importeCopago, Original_folioFactura, Original_codigoSucursal, Original_codigoProducto, Original_renglon, Original_codigoRelacionado, Original_cantidad, Original_precioUnitario, Original_importeDescuento, Original_porcentajeDescuento, Original_codigoTasaIVA, Original_porcentajeTasaIVA, Original_importeTasaIVA, Original_importeCopago)
        End Function
    End Class
    
End Namespace
