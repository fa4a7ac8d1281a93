Namespace ProveedoresDSTableAdapters
    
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
    Public Class CxpNotasCreditoDTTableAdapter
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
            tableMapping.DataSetTable = "CxpNotasCreditoDT"
            tableMapping.ColumnMappings.Add("codigoProveedor", "codigoProveedor")
            tableMapping.ColumnMappings.Add("folioNota", "folioNota")
            tableMapping.ColumnMappings.Add("tipoNota", "tipoNota")
            tableMapping.ColumnMappings.Add("fechaNota", "fechaNota")
            tableMapping.ColumnMappings.Add("fechaAplicacion", "fechaAplicacion")
            tableMapping.ColumnMappings.Add("folioPagoAplicacion", "folioPagoAplicacion")
            tableMapping.ColumnMappings.Add("concepto", "concepto")
            tableMapping.ColumnMappings.Add("subTotal", "subTotal")
            tableMapping.ColumnMappings.Add("importeOferta", "importeOferta")
            tableMapping.ColumnMappings.Add("importeFinanciero", "importeFinanciero")
            tableMapping.ColumnMappings.Add("importeIVA", "importeIVA")
            tableMapping.ColumnMappings.Add("estatus", "estatus")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[cxpNotasCredito] WHERE (([codigoProveedor] = @Original_codigoP"& _ 
                "roveedor) AND ([folioNota] = @Original_folioNota) AND ([tipoNota] = @Original_ti"& _ 
                "poNota) AND ((@IsNull_fechaNota = 1 AND [fechaNota] IS NULL) OR ([fechaNota] = @"& _ 
                "Original_fechaNota)) AND ((@IsNull_fechaAplicacion = 1 AND [fechaAplicacion] IS "& _ 
                "NULL) OR ([fechaAplicacion] = @Original_fechaAplicacion)) AND ([folioPagoAplicaci"& _ 
                "on] = @Original_folioPagoAplicacion) AND ([concepto] = @Original_concepto) AND (["& _ 
                "subTotal] = @Original_subTotal) AND ([importeOferta] = @Original_importeOferta) A"& _ 
                "ND ([importeFinanciero] = @Original_importeFinanciero) AND ([importeIVA] = @Origi"& _ 
                "nal_importeIVA) AND ([estatus] = @Original_estatus))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoProveedor", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProveedor", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_folioNota", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioNota", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tipoNota", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoNota", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaNota", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaNota", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaNota", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaNota", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaAplicacion", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaAplicacion", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaAplicacion", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaAplicacion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_folioPagoAplicacion", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioPagoAplicacion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_concepto", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "concepto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_subTotal", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "subTotal", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeOferta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeOferta", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeFinanciero", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeFinanciero", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeIVA", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_estatus", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "estatus", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[cxpNotasCredito] ([codigoProveedor], [folioNota], [tipoNota], "& _ 
                "[fechaNota], [fechaAplicacion], [folioPagoAplicacion], [concepto], [subTotal], ["& _ 
                "importeOferta], [importeFinanciero], [importeIVA], [estatus]) VALUES (@codigoPro"& _ 
                "veedor, @folioNota, @tipoNota, @fechaNota, @fechaAplicacion, @folioPagoAplicacio"& _ 
                "n, @concepto, @subTotal, @importeOferta, @importeFinanciero, @importeIVA, @estatu"& _ 
                "s);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT codigoProveedor, folioNota, t"& _ 
                "ipoNota, fechaNota, fechaAplicacion, folioPagoAplicacion, concepto, subTotal, im"& _ 
                "porteOferta, importeFinanciero, importeIVA, estatus FROM cxpNotasCredito WHERE ("& _ 
                "codigoProveedor = @codigoProveedor) AND (folioNota = @folioNota)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoProveedor", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProveedor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@folioNota", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioNota", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tipoNota", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoNota", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaNota", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaNota", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaAplicacion", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaAplicacion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@folioPagoAplicacion", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioPagoAplicacion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@concepto", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "concepto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@subTotal", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "subTotal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeOferta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeOferta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeFinanciero", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeFinanciero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeIVA", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@estatus", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "estatus", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[cxpNotasCredito] SET [codigoProveedor] = @codigoProveedor, [folioNo"& _ 
                "ta] = @folioNota, [tipoNota] = @tipoNota, [fechaNota] = @fechaNota, [fechaAplicac"& _ 
                "ion] = @fechaAplicacion, [folioPagoAplicacion] = @folioPagoAplicacion, [concepto"& _ 
                "] = @concepto, [subTotal] = @subTotal, [importeOferta] = @importeOferta, [import"& _ 
                "eFinanciero] = @importeFinanciero, [importeIVA] = @importeIVA, [estatus] = @estat"& _ 
                "us WHERE (([codigoProveedor] = @Original_codigoProveedor) AND ([folioNota] = @Or"& _ 
                "iginal_folioNota) AND ([tipoNota] = @Original_tipoNota) AND ((@IsNull_fechaNota ="& _ 
                " 1 AND [fechaNota] IS NULL) OR ([fechaNota] = @Original_fechaNota)) AND ((@IsNull"& _ 
                "_fechaAplicacion = 1 AND [fechaAplicacion] IS NULL) OR ([fechaAplicacion] = @Orig"& _ 
                "inal_fechaAplicacion)) AND ([folioPagoAplicacion] = @Original_folioPagoAplicacion"& _ 
                ") AND ([concepto] = @Original_concepto) AND ([subTotal] = @Original_subTotal) AND"& _ 
                " ([importeOferta] = @Original_importeOferta) AND ([importeFinanciero] = @Origina"& _ 
                "l_importeFinanciero) AND ([importeIVA] = @Original_importeIVA) AND ([estatus] = @"& _ 
                "Original_estatus));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT codigoProveedor, folioNota, tipoNot"& _ 
                "a, fechaNota, fechaAplicacion, folioPagoAplicacion, concepto, subTotal, importeOf"& _ 
                "erta, importeFinanciero, importeIVA, estatus FROM cxpNotasCredito WHERE (codigoP"& _ 
                "roveedor = @codigoProveedor) AND (folioNota = @folioNota)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoProveedor", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProveedor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@folioNota", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioNota", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tipoNota", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoNota", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaNota", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaNota", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaAplicacion", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaAplicacion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@folioPagoAplicacion", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioPagoAplicacion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@concepto", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "concepto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@subTotal", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "subTotal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeOferta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeOferta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeFinanciero", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeFinanciero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeIVA", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@estatus", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "estatus", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoProveedor", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProveedor", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_folioNota", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioNota", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tipoNota", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoNota", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaNota", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaNota", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaNota", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaNota", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaAplicacion", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaAplicacion", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaAplicacion", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaAplicacion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_folioPagoAplicacion", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "folioPagoAplicacion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_concepto", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "concepto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_subTotal", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "subTotal", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeOferta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeOferta", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeFinanciero", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeFinanciero", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeIVA", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_estatus", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "estatus", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.BDBelvoVioDesarrolloConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT codigoProveedor, folioNota, tipoNota, fechaNota, fechaAplicacion, folioPa"& _ 
                "goAplicacion, concepto, subTotal, importeOferta, importeFinanciero, importeIVA, "& _ 
                "estatus FROM dbo.cxpNotasCredito"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As ProveedoresDS.CxpNotasCreditoDTDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As ProveedoresDS.CxpNotasCreditoDTDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As ProveedoresDS.CxpNotasCreditoDTDataTable = New ProveedoresDS.CxpNotasCreditoDTDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As ProveedoresDS.CxpNotasCreditoDTDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As ProveedoresDS) As Integer
            Return Me.Adapter.Update(dataSet, "CxpNotasCreditoDT")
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
        Public Overloads Overridable Function Delete(ByVal Original_codigoProveedor As Integer, ByVal Original_folioNota As String, ByVal Original_tipoNota As String, ByVal Original_fechaNota As Global.System.Nullable(Of Date), ByVal Original_fechaAplicacion As Global.System.Nullable(Of Date), ByVal Original_folioPagoAplicacion As String, ByVal Original_concepto As String, ByVal Original_subTotal As Decimal, ByVal Original_importeOferta As Decimal, ByVal Original_importeFinanciero As Decimal, ByVal Original_importeIVA As Decimal, ByVal Original_estatus As String) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_codigoProveedor,Integer)
            If (Original_folioNota Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_folioNota")
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_folioNota,String)
            End If
            If (Original_tipoNota Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_tipoNota")
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_tipoNota,String)
            End If
            If (Original_fechaNota.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_fechaNota.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Original_fechaAplicacion.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_fechaAplicacion.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Original_folioPagoAplicacion Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_folioPagoAplicacion")
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_folioPagoAplicacion,String)
            End If
            If (Original_concepto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_concepto")
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_concepto,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_subTotal,Decimal)
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_importeOferta,Decimal)
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_importeFinanciero,Decimal)
            Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_importeIVA,Decimal)
            If (Original_estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_estatus")
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_estatus,String)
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
        Public Overloads Overridable Function Insert(ByVal codigoProveedor As Integer, ByVal folioNota As String, ByVal tipoNota As String, ByVal fechaNota As Global.System.Nullable(Of Date), ByVal fechaAplicacion As Global.System.Nullable(Of Date), ByVal folioPagoAplicacion As String, ByVal concepto As String, ByVal subTotal As Decimal, ByVal importeOferta As Decimal, ByVal importeFinanciero As Decimal, ByVal importeIVA As Decimal, ByVal estatus As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(codigoProveedor,Integer)
            If (folioNota Is Nothing) Then
                Throw New Global.System.ArgumentNullException("folioNota")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(folioNota,String)
            End If
            If (tipoNota Is Nothing) Then
                Throw New Global.System.ArgumentNullException("tipoNota")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(tipoNota,String)
            End If
            If (fechaNota.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(fechaNota.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (fechaAplicacion.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(fechaAplicacion.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (folioPagoAplicacion Is Nothing) Then
                Throw New Global.System.ArgumentNullException("folioPagoAplicacion")
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(folioPagoAplicacion,String)
            End If
            If (concepto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("concepto")
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(concepto,String)
            End If
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(subTotal,Decimal)
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(importeOferta,Decimal)
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(importeFinanciero,Decimal)
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(importeIVA,Decimal)
            If (estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("estatus")
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(estatus,String)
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
        Public Overloads Overridable Function Update(ByVal codigoProveedor As Integer, ByVal folioNota As String, ByVal tipoNota As String, ByVal fechaNota As Global.System.Nullable(Of Date), ByVal fechaAplicacion As Global.System.Nullable(Of Date), ByVal folioPagoAplicacion As String, ByVal concepto As String, ByVal subTotal As Decimal, ByVal importeOferta As Decimal, ByVal importeFinanciero As Decimal, ByVal importeIVA As Decimal, ByVal estatus As String, ByVal Original_codigoProveedor As Integer, ByVal Original_folioNota As String, ByVal Original_tipoNota As String, ByVal Original_fechaNota As Global.System.Nullable(Of Date), ByVal Original_fechaAplicacion As Global.System.Nullable(Of Date), ByVal Original_folioPagoAplicacion As String, ByVal Original_concepto As String, ByVal Original_subTotal As Decimal, ByVal Original_importeOferta As Decimal, ByVal Original_importeFinanciero As Decimal, ByVal Original_importeIVA As Decimal, ByVal Original_estatus As String) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(codigoProveedor,Integer)
            If (folioNota Is Nothing) Then
                Throw New Global.System.ArgumentNullException("folioNota")
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(folioNota,String)
            End If
            If (tipoNota Is Nothing) Then
                Throw New Global.System.ArgumentNullException("tipoNota")
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(tipoNota,String)
            End If
            If (fechaNota.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(fechaNota.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (fechaAplicacion.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(fechaAplicacion.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (folioPagoAplicacion Is Nothing) Then
                Throw New Global.System.ArgumentNullException("folioPagoAplicacion")
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(folioPagoAplicacion,String)
            End If
            If (concepto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("concepto")
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(concepto,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(subTotal,Decimal)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(importeOferta,Decimal)
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(importeFinanciero,Decimal)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(importeIVA,Decimal)
            If (estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("estatus")
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(estatus,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_codigoProveedor,Integer)
            If (Original_folioNota Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_folioNota")
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Original_folioNota,String)
            End If
            If (Original_tipoNota Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_tipoNota")
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_tipoNota,String)
            End If
            If (Original_fechaNota.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_fechaNota.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Original_fechaAplicacion.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_fechaAplicacion.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (Original_folioPagoAplicacion Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_folioPagoAplicacion")
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_folioPagoAplicacion,String)
            End If
            If (Original_concepto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_concepto")
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_concepto,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_subTotal,Decimal)
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_importeOferta,Decimal)
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_importeFinanciero,Decimal)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_importeIVA,Decimal)
            If (Original_estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_estatus")
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_estatus,String)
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
        Public Overloads Overridable Function Update(ByVal tipoNota As String, ByVal fechaNota As Global.System.Nullable(Of Date), ByVal fechaAplicacion As Global.System.Nullable(Of Date), ByVal folioPagoAplicacion As String, ByVal concepto As String, ByVal subTotal As Decimal, ByVal importeOferta As Decimal, ByVal importeFinanciero As Decimal, ByVal importeIVA As Decimal, ByVal estatus As String, ByVal Original_codigoProveedor As Integer, ByVal Original_folioNota As String, ByVal Original_tipoNota As String, ByVal Original_fechaNota As Global.System.Nullable(Of Date), ByVal Original_fechaAplicacion As Global.System.Nullable(Of Date), ByVal Original_folioPagoAplicacion As String, ByVal Original_concepto As String, ByVal Original_subTotal As Decimal, ByVal Original_importeOferta As Decimal, ByVal Original_importeFinanciero As Decimal, ByVal Original_importeIVA As Decimal, ByVal Original_estatus As String) As Integer
            Return Me.Update(Original_codigoProveedor, Original_folioNota, tipoNota, fechaNota, fechaAplicacion, folioPagoAplicacion, concepto, subTotal, importeOferta, importeFinanciero, importeIVA, estatus, Original_codigoProveedor, Original_folioNota, Original_tipoNota, Original_fechaNota, Original_fechaAplicacion, Original_folioPagoAplicacion, Original_concepto, Original_subTotal, Original_importeOferta, Original_importeFinanciero, Original_importeIVA, Original_estatus)
        End Function
    End Class
    
End Namespace
