Option Strict Off
Option Explicit On

Namespace ProductosDSTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ProductosDTTableAdapter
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
            tableMapping.DataSetTable = "ProductosDT"
            tableMapping.ColumnMappings.Add("codigoProducto", "codigoProducto")
            tableMapping.ColumnMappings.Add("descripcionProducto", "descripcionProducto")
            tableMapping.ColumnMappings.Add("estatus", "estatus")
            tableMapping.ColumnMappings.Add("gravaIVA", "gravaIVA")
            tableMapping.ColumnMappings.Add("codigoFamilia", "codigoFamilia")
            tableMapping.ColumnMappings.Add("codigoSubFamilia", "codigoSubFamilia")
            tableMapping.ColumnMappings.Add("codigoSsbFamilia", "codigoSsbFamilia")
            tableMapping.ColumnMappings.Add("codigoSssFamilia", "codigoSssFamilia")
            tableMapping.ColumnMappings.Add("tipoProducto", "tipoProducto")
            tableMapping.ColumnMappings.Add("codigoLaboratorio", "codigoLaboratorio")
            tableMapping.ColumnMappings.Add("codigoClasificacionSSA", "codigoClasificacionSSA")
            tableMapping.ColumnMappings.Add("sinDescuento", "sinDescuento")
            tableMapping.ColumnMappings.Add("sinDevolucion", "sinDevolucion")
            tableMapping.ColumnMappings.Add("descomponerPastillero", "descomponerPastillero")
            tableMapping.ColumnMappings.Add("paquete", "paquete")
            tableMapping.ColumnMappings.Add("tiempoAire", "tiempoAire")
            tableMapping.ColumnMappings.Add("tipoPrecio", "tipoPrecio")
            tableMapping.ColumnMappings.Add("precioFinalVenta", "precioFinalVenta")
            tableMapping.ColumnMappings.Add("precioPublicoVenta", "precioPublicoVenta")
            tableMapping.ColumnMappings.Add("precioFarmaciaCompra", "precioFarmaciaCompra")
            tableMapping.ColumnMappings.Add("ultimoCosto", "ultimoCosto")
            tableMapping.ColumnMappings.Add("recalcularOptimo", "recalcularOptimo")
            tableMapping.ColumnMappings.Add("codigoUbicacion", "codigoUbicacion")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [catProductosCat] WHERE (([codigoProducto] = @Original_codigoProducto)"& _ 
                " AND ([descripcionProducto] = @Original_descripcionProducto) AND ([estatus] = @Or"& _ 
                "iginal_estatus) AND ([gravaIVA] = @Original_gravaIVA) AND ([codigoFamilia] = @Ori"& _ 
                "ginal_codigoFamilia) AND ([codigoSubFamilia] = @Original_codigoSubFamilia) AND (["& _ 
                "codigoSsbFamilia] = @Original_codigoSsbFamilia) AND ([codigoSssFamilia] = @Origin"& _ 
                "al_codigoSssFamilia) AND ([tipoProducto] = @Original_tipoProducto) AND ((@IsNull_"& _ 
                "codigoLaboratorio = 1 AND [codigoLaboratorio] IS NULL) OR ([codigoLaboratorio] = "& _ 
                "@Original_codigoLaboratorio)) AND ([codigoClasificacionSSA] = @Original_codigoCla"& _ 
                "sificacionSSA) AND ([sinDescuento] = @Original_sinDescuento) AND ([sinDevolucion"& _ 
                "] = @Original_sinDevolucion) AND ([descomponerPastillero] = @Original_descomponer"& _ 
                "Pastillero) AND ([paquete] = @Original_paquete) AND ([tiempoAire] = @Original_tie"& _ 
                "mpoAire) AND ([tipoPrecio] = @Original_tipoPrecio) AND ([precioFinalVenta] = @Ori"& _ 
                "ginal_precioFinalVenta) AND ([precioPublicoVenta] = @Original_precioPublicoVenta)"& _ 
                " AND ([precioFarmaciaCompra] = @Original_precioFarmaciaCompra) AND ([ultimoCosto]"& _ 
                " = @Original_ultimoCosto) AND ([recalcularOptimo] = @Original_recalcularOptimo) A"& _ 
                "ND ((@IsNull_codigoUbicacion = 1 AND [codigoUbicacion] IS NULL) OR ([codigoUbicac"& _ 
                "ion] = @Original_codigoUbicacion)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_descripcionProducto", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "descripcionProducto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_estatus", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "estatus", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_gravaIVA", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "gravaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoFamilia", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSubFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSubFamilia", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSsbFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSsbFamilia", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSssFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSssFamilia", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tipoProducto", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoProducto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_codigoLaboratorio", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoLaboratorio", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoLaboratorio", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoLaboratorio", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoClasificacionSSA", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoClasificacionSSA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_sinDescuento", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "sinDescuento", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_sinDevolucion", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "sinDevolucion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_descomponerPastillero", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "descomponerPastillero", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_paquete", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "paquete", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tiempoAire", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tiempoAire", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tipoPrecio", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoPrecio", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_precioFinalVenta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioFinalVenta", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_precioPublicoVenta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioPublicoVenta", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_precioFarmaciaCompra", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioFarmaciaCompra", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ultimoCosto", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ultimoCosto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_recalcularOptimo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "recalcularOptimo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_codigoUbicacion", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoUbicacion", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoUbicacion", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoUbicacion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [catProductosCat] ([descripcionProducto], [estatus], [gravaIVA], [cod"& _ 
                "igoFamilia], [codigoSubFamilia], [codigoSsbFamilia], [codigoSssFamilia], [tipoPr"& _ 
                "oducto], [codigoLaboratorio], [codigoClasificacionSSA], [sinDescuento], [sinDevol"& _ 
                "ucion], [descomponerPastillero], [paquete], [tiempoAire], [tipoPrecio], [precioF"& _ 
                "inalVenta], [precioPublicoVenta], [precioFarmaciaCompra], [ultimoCosto], [recalcu"& _ 
                "larOptimo], [codigoUbicacion]) VALUES (@descripcionProducto, @estatus, @gravaIVA,"& _ 
                " @codigoFamilia, @codigoSubFamilia, @codigoSsbFamilia, @codigoSssFamilia, @tipoPr"& _ 
                "oducto, @codigoLaboratorio, @codigoClasificacionSSA, @sinDescuento, @sinDevolucio"& _ 
                "n, @descomponerPastillero, @paquete, @tiempoAire, @tipoPrecio, @precioFinalVenta,"& _ 
                " @precioPublicoVenta, @precioFarmaciaCompra, @ultimoCosto, @recalcularOptimo, @co"& _ 
                "digoUbicacion);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT codigoProduc"& _ 
                "to, descripcionProducto, estatus, gravaIVA, codigoFamilia, codigoSubFamilia, codi"& _ 
                "goSsbFamilia, codigoSssFamilia, tipoProducto, codigoLaboratorio, codigoClasificac"& _ 
                "ionSSA, sinDescuento, sinDevolucion, descomponerPastillero, paquete, tiempoAire, "& _ 
                "tipoPrecio, precioFinalVenta, precioPublicoVenta, precioFarmaciaCompra, ultimoCos"& _ 
                "to, recalcularOptimo, codigoUbicacion FROM catProductosCat WHERE (codigoProducto"& _ 
                " = SCOPE_IDENTITY())"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@descripcionProducto", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "descripcionProducto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@estatus", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "estatus", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@gravaIVA", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "gravaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoFamilia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSubFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSubFamilia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSsbFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSsbFamilia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSssFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSssFamilia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tipoProducto", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoProducto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoLaboratorio", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoLaboratorio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoClasificacionSSA", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoClasificacionSSA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@sinDescuento", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "sinDescuento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@sinDevolucion", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "sinDevolucion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@descomponerPastillero", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "descomponerPastillero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@paquete", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "paquete", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tiempoAire", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tiempoAire", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tipoPrecio", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoPrecio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@precioFinalVenta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioFinalVenta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@precioPublicoVenta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioPublicoVenta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@precioFarmaciaCompra", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioFarmaciaCompra", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ultimoCosto", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ultimoCosto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@recalcularOptimo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "recalcularOptimo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoUbicacion", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoUbicacion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [catProductosCat] SET [descripcionProducto] = @descripcionProducto, [esta"& _ 
                "tus] = @estatus, [gravaIVA] = @gravaIVA, [codigoFamilia] = @codigoFamilia, [codig"& _ 
                "oSubFamilia] = @codigoSubFamilia, [codigoSsbFamilia] = @codigoSsbFamilia, [codigo"& _ 
                "SssFamilia] = @codigoSssFamilia, [tipoProducto] = @tipoProducto, [codigoLaborator"& _ 
                "io] = @codigoLaboratorio, [codigoClasificacionSSA] = @codigoClasificacionSSA, [sin"& _ 
                "Descuento] = @sinDescuento, [sinDevolucion] = @sinDevolucion, [descomponerPastill"& _ 
                "ero] = @descomponerPastillero, [paquete] = @paquete, [tiempoAire] = @tiempoAire, "& _ 
                "[tipoPrecio] = @tipoPrecio, [precioFinalVenta] = @precioFinalVenta, [precioPublic"& _ 
                "oVenta] = @precioPublicoVenta, [precioFarmaciaCompra] = @precioFarmaciaCompra, [u"& _ 
                "ltimoCosto] = @ultimoCosto, [recalcularOptimo] = @recalcularOptimo, [codigoUbicac"& _ 
                "ion] = @codigoUbicacion WHERE (([codigoProducto] = @Original_codigoProducto) AND "& _ 
                "([descripcionProducto] = @Original_descripcionProducto) AND ([estatus] = @Origina"& _ 
                "l_estatus) AND ([gravaIVA] = @Original_gravaIVA) AND ([codigoFamilia] = @Original"& _ 
                "_codigoFamilia) AND ([codigoSubFamilia] = @Original_codigoSubFamilia) AND ([codig"& _ 
                "oSsbFamilia] = @Original_codigoSsbFamilia) AND ([codigoSssFamilia] = @Original_co"& _ 
                "digoSssFamilia) AND ([tipoProducto] = @Original_tipoProducto) AND ((@IsNull_codig"& _ 
                "oLaboratorio = 1 AND [codigoLaboratorio] IS NULL) OR ([codigoLaboratorio] = @Orig"& _ 
                "inal_codigoLaboratorio)) AND ([codigoClasificacionSSA] = @Original_codigoClasific"& _ 
                "acionSSA) AND ([sinDescuento] = @Original_sinDescuento) AND ([sinDevolucion] = @O"& _ 
                "riginal_sinDevolucion) AND ([descomponerPastillero] = @Original_descomponerPasti"& _ 
                "llero) AND ([paquete] = @Original_paquete) AND ([tiempoAire] = @Original_tiempoAi"& _ 
                "re) AND ([tipoPrecio] = @Original_tipoPrecio) AND ([precioFinalVenta] = @Origina"& _ 
                "l_precioFinalVenta) AND ([precioPublicoVenta] = @Original_precioPublicoVenta) AND"& _ 
                " ([precioFarmaciaCompra] = @Original_precioFarmaciaCompra) AND ([ultimoCosto] = @"& _ 
                "Original_ultimoCosto) AND ([recalcularOptimo] = @Original_recalcularOptimo) AND ("& _ 
                "(@IsNull_codigoUbicacion = 1 AND [codigoUbicacion] IS NULL) OR ([codigoUbicacion]"& _ 
                " = @Original_codigoUbicacion)));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT codigoProducto,"& _ 
                " descripcionProducto, estatus, gravaIVA, codigoFamilia, codigoSubFamilia, codigoS"& _ 
                "sbFamilia, codigoSssFamilia, tipoProducto, codigoLaboratorio, codigoClasificacion"& _ 
                "SSA, sinDescuento, sinDevolucion, descomponerPastillero, paquete, tiempoAire, tip"& _ 
                "oPrecio, precioFinalVenta, precioPublicoVenta, precioFarmaciaCompra, ultimoCosto,"& _ 
                " recalcularOptimo, codigoUbicacion FROM catProductosCat WHERE (codigoProducto = @"& _ 
                "codigoProducto)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@descripcionProducto", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "descripcionProducto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@estatus", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "estatus", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@gravaIVA", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "gravaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoFamilia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSubFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSubFamilia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSsbFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSsbFamilia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSssFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSssFamilia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tipoProducto", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoProducto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoLaboratorio", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoLaboratorio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoClasificacionSSA", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoClasificacionSSA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@sinDescuento", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "sinDescuento", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@sinDevolucion", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "sinDevolucion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@descomponerPastillero", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "descomponerPastillero", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@paquete", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "paquete", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tiempoAire", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tiempoAire", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tipoPrecio", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoPrecio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@precioFinalVenta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioFinalVenta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@precioPublicoVenta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioPublicoVenta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@precioFarmaciaCompra", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioFarmaciaCompra", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ultimoCosto", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ultimoCosto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@recalcularOptimo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "recalcularOptimo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoUbicacion", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoUbicacion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_descripcionProducto", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "descripcionProducto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_estatus", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "estatus", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_gravaIVA", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "gravaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoFamilia", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSubFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSubFamilia", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSsbFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSsbFamilia", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSssFamilia", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSssFamilia", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tipoProducto", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoProducto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_codigoLaboratorio", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoLaboratorio", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoLaboratorio", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoLaboratorio", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoClasificacionSSA", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoClasificacionSSA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_sinDescuento", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "sinDescuento", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_sinDevolucion", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "sinDevolucion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_descomponerPastillero", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "descomponerPastillero", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_paquete", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "paquete", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tiempoAire", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tiempoAire", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tipoPrecio", Global.System.Data.SqlDbType.Char, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoPrecio", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_precioFinalVenta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioFinalVenta", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_precioPublicoVenta", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioPublicoVenta", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_precioFarmaciaCompra", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "precioFarmaciaCompra", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ultimoCosto", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ultimoCosto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_recalcularOptimo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "recalcularOptimo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_codigoUbicacion", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoUbicacion", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoUbicacion", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoUbicacion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoProducto", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.ModuloCatalogos.My.MySettings.Default.BDBelvoVioConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT     codigoProducto, descripcionProducto, estatus, gravaIVA, codigoFamilia,"& _ 
                " codigoSubFamilia, codigoSsbFamilia, codigoSssFamilia, tipoProducto, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"              "& _ 
                "        codigoLaboratorio, codigoClasificacionSSA, sinDescuento, sinDevolucion, desco"& _ 
                "mponerPastillero, paquete, tiempoAire, tipoPrecio, precioFinalVenta, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"       "& _ 
                "               precioPublicoVenta, precioFarmaciaCompra, ultimoCosto, recalcularOp"& _ 
                "timo, codigoUbicacion"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         catProductosCat"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As ProductosDS.ProductosDTDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As ProductosDS.ProductosDTDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As ProductosDS.ProductosDTDataTable = New ProductosDS.ProductosDTDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As ProductosDS.ProductosDTDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As ProductosDS) As Integer
            Return Me.Adapter.Update(dataSet, "ProductosDT")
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
        Public Overloads Overridable Function Delete(ByVal Original_codigoProducto As Integer, ByVal Original_descripcionProducto As String, ByVal Original_estatus As String, ByVal Original_gravaIVA As Boolean, ByVal Original_codigoFamilia As String, ByVal Original_codigoSubFamilia As String, ByVal Original_codigoSsbFamilia As String, ByVal Original_codigoSssFamilia As String, ByVal Original_tipoProducto As String, ByVal Original_codigoLaboratorio As Global.System.Nullable(Of Integer), ByVal Original_codigoClasificacionSSA As String, ByVal Original_sinDescuento As Boolean, ByVal Original_sinDevolucion As Boolean, ByVal Original_descomponerPastillero As Boolean, ByVal Original_paquete As Boolean, ByVal Original_tiempoAire As Boolean, ByVal Original_tipoPrecio As String, ByVal Original_precioFinalVenta As Decimal, ByVal Original_precioPublicoVenta As Decimal, ByVal Original_precioFarmaciaCompra As Decimal, ByVal Original_ultimoCosto As Decimal, ByVal Original_recalcularOptimo As Boolean, ByVal Original_codigoUbicacion As Global.System.Nullable(Of Short)) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_codigoProducto,Integer)
            If (Original_descripcionProducto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_descripcionProducto")
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_descripcionProducto,String)
            End If
            If (Original_estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_estatus")
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_estatus,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_gravaIVA,Boolean)
            If (Original_codigoFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoFamilia")
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_codigoFamilia,String)
            End If
            If (Original_codigoSubFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoSubFamilia")
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_codigoSubFamilia,String)
            End If
            If (Original_codigoSsbFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoSsbFamilia")
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_codigoSsbFamilia,String)
            End If
            If (Original_codigoSssFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoSssFamilia")
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_codigoSssFamilia,String)
            End If
            If (Original_tipoProducto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_tipoProducto")
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_tipoProducto,String)
            End If
            If (Original_codigoLaboratorio.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_codigoLaboratorio.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_codigoClasificacionSSA Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoClasificacionSSA")
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_codigoClasificacionSSA,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_sinDescuento,Boolean)
            Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_sinDevolucion,Boolean)
            Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_descomponerPastillero,Boolean)
            Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_paquete,Boolean)
            Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_tiempoAire,Boolean)
            If (Original_tipoPrecio Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_tipoPrecio")
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_tipoPrecio,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_precioFinalVenta,Decimal)
            Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_precioPublicoVenta,Decimal)
            Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_precioFarmaciaCompra,Decimal)
            Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_ultimoCosto,Decimal)
            Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_recalcularOptimo,Boolean)
            If (Original_codigoUbicacion.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_codigoUbicacion.Value,Short)
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Insert(ByVal descripcionProducto As String, ByVal estatus As String, ByVal gravaIVA As Boolean, ByVal codigoFamilia As String, ByVal codigoSubFamilia As String, ByVal codigoSsbFamilia As String, ByVal codigoSssFamilia As String, ByVal tipoProducto As String, ByVal codigoLaboratorio As Global.System.Nullable(Of Integer), ByVal codigoClasificacionSSA As String, ByVal sinDescuento As Boolean, ByVal sinDevolucion As Boolean, ByVal descomponerPastillero As Boolean, ByVal paquete As Boolean, ByVal tiempoAire As Boolean, ByVal tipoPrecio As String, ByVal precioFinalVenta As Decimal, ByVal precioPublicoVenta As Decimal, ByVal precioFarmaciaCompra As Decimal, ByVal ultimoCosto As Decimal, ByVal recalcularOptimo As Boolean, ByVal codigoUbicacion As Global.System.Nullable(Of Short)) As Integer
            If (descripcionProducto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("descripcionProducto")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(descripcionProducto,String)
            End If
            If (estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("estatus")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(estatus,String)
            End If
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(gravaIVA,Boolean)
            If (codigoFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoFamilia")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(codigoFamilia,String)
            End If
            If (codigoSubFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoSubFamilia")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(codigoSubFamilia,String)
            End If
            If (codigoSsbFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoSsbFamilia")
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(codigoSsbFamilia,String)
            End If
            If (codigoSssFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoSssFamilia")
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(codigoSssFamilia,String)
            End If
            If (tipoProducto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("tipoProducto")
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(tipoProducto,String)
            End If
            If (codigoLaboratorio.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(codigoLaboratorio.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (codigoClasificacionSSA Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoClasificacionSSA")
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(codigoClasificacionSSA,String)
            End If
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(sinDescuento,Boolean)
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(sinDevolucion,Boolean)
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(descomponerPastillero,Boolean)
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(paquete,Boolean)
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(tiempoAire,Boolean)
            If (tipoPrecio Is Nothing) Then
                Throw New Global.System.ArgumentNullException("tipoPrecio")
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(tipoPrecio,String)
            End If
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(precioFinalVenta,Decimal)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(precioPublicoVenta,Decimal)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(precioFarmaciaCompra,Decimal)
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(ultimoCosto,Decimal)
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(recalcularOptimo,Boolean)
            If (codigoUbicacion.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(codigoUbicacion.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Update(ByVal descripcionProducto As String, ByVal estatus As String, ByVal gravaIVA As Boolean, ByVal codigoFamilia As String, ByVal codigoSubFamilia As String, ByVal codigoSsbFamilia As String, ByVal codigoSssFamilia As String, ByVal tipoProducto As String, ByVal codigoLaboratorio As Global.System.Nullable(Of Integer), ByVal codigoClasificacionSSA As String, ByVal sinDescuento As Boolean, ByVal sinDevolucion As Boolean, ByVal descomponerPastillero As Boolean, ByVal paquete As Boolean, ByVal tiempoAire As Boolean, ByVal tipoPrecio As String, ByVal precioFinalVenta As Decimal, ByVal precioPublicoVenta As Decimal, ByVal precioFarmaciaCompra As Decimal, ByVal ultimoCosto As Decimal, ByVal recalcularOptimo As Boolean, ByVal codigoUbicacion As Global.System.Nullable(Of Short), ByVal Original_codigoProducto As Integer, ByVal Original_descripcionProducto As String, ByVal Original_estatus As String, ByVal Original_gravaIVA As Boolean, ByVal Original_codigoFamilia As String, ByVal Original_codigoSubFamilia As String, ByVal Original_codigoSsbFamilia As String, ByVal Original_codigoSssFamilia As String, ByVal Original_tipoProducto As String, ByVal Original_codigoLaboratorio As Global.System.Nullable(Of Integer), ByVal Original_codigoClasificacionSSA As String, ByVal Original_sinDescuento As Boolean, ByVal Original_sinDevolucion As Boolean, ByVal Original_descomponerPastillero As Boolean, ByVal Original_paquete As Boolean, ByVal Original_tiempoAire As Boolean, ByVal Original_tipoPrecio As String, ByVal Original_precioFinalVenta As Decimal, ByVal Original_precioPublicoVenta As Decimal, ByVal Original_precioFarmaciaCompra As Decimal, ByVal Original_ultimoCosto As Decimal, ByVal Original_recalcularOptimo As Boolean, ByVal Original_codigoUbicacion As Global.System.Nullable(Of Short), ByVal codigoProducto As Integer) As Integer
            If (descripcionProducto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("descripcionProducto")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(descripcionProducto,String)
            End If
            If (estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("estatus")
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(estatus,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(gravaIVA,Boolean)
            If (codigoFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoFamilia")
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(codigoFamilia,String)
            End If
            If (codigoSubFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoSubFamilia")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(codigoSubFamilia,String)
            End If
            If (codigoSsbFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoSsbFamilia")
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(codigoSsbFamilia,String)
            End If
            If (codigoSssFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoSssFamilia")
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(codigoSssFamilia,String)
            End If
            If (tipoProducto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("tipoProducto")
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(tipoProducto,String)
            End If
            If (codigoLaboratorio.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(codigoLaboratorio.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (codigoClasificacionSSA Is Nothing) Then
                Throw New Global.System.ArgumentNullException("codigoClasificacionSSA")
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(codigoClasificacionSSA,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(sinDescuento,Boolean)
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(sinDevolucion,Boolean)
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(descomponerPastillero,Boolean)
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(paquete,Boolean)
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(tiempoAire,Boolean)
            If (tipoPrecio Is Nothing) Then
                Throw New Global.System.ArgumentNullException("tipoPrecio")
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(tipoPrecio,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(precioFinalVenta,Decimal)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(precioPublicoVenta,Decimal)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(precioFarmaciaCompra,Decimal)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(ultimoCosto,Decimal)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(recalcularOptimo,Boolean)
            If (codigoUbicacion.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(codigoUbicacion.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_codigoProducto,Integer)
            If (Original_descripcionProducto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_descripcionProducto")
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_descripcionProducto,String)
            End If
            If (Original_estatus Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_estatus")
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_estatus,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_gravaIVA,Boolean)
            If (Original_codigoFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoFamilia")
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_codigoFamilia,String)
            End If
            If (Original_codigoSubFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoSubFamilia")
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_codigoSubFamilia,String)
            End If
            If (Original_codigoSsbFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoSsbFamilia")
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_codigoSsbFamilia,String)
            End If
            If (Original_codigoSssFamilia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoSssFamilia")
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_codigoSssFamilia,String)
            End If
            If (Original_tipoProducto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_tipoProducto")
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Original_tipoProducto,String)
            End If
            If (Original_codigoLaboratorio.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Original_codigoLaboratorio.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (Original_codigoClasificacionSSA Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_codigoClasificacionSSA")
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_codigoClasificacionSSA,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Original_sinDescuento,Boolean)
            Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_sinDevolucion,Boolean)
            Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Original_descomponerPastillero,Boolean)
            Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_paquete,Boolean)
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Original_tiempoAire,Boolean)
            If (Original_tipoPrecio Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_tipoPrecio")
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_tipoPrecio,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Original_precioFinalVenta,Decimal)
            Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Original_precioPublicoVenta,Decimal)
            Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Original_precioFarmaciaCompra,Decimal)
            Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Original_ultimoCosto,Decimal)
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_recalcularOptimo,Boolean)
            If (Original_codigoUbicacion.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Original_codigoUbicacion.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(47).Value = CType(codigoProducto,Integer)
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
        Public Overloads Overridable Function Update(ByVal descripcionProducto As String, ByVal estatus As String, ByVal gravaIVA As Boolean, ByVal codigoFamilia As String, ByVal codigoSubFamilia As String, ByVal codigoSsbFamilia As String, ByVal codigoSssFamilia As String, ByVal tipoProducto As String, ByVal codigoLaboratorio As Global.System.Nullable(Of Integer), ByVal codigoClasificacionSSA As String, ByVal sinDescuento As Boolean, ByVal sinDevolucion As Boolean, ByVal descomponerPastillero As Boolean, ByVal paquete As Boolean, ByVal tiempoAire As Boolean, ByVal tipoPrecio As String, ByVal precioFinalVenta As Decimal, ByVal precioPublicoVenta As Decimal, ByVal precioFarmaciaCompra As Decimal, ByVal ultimoCosto As Decimal, ByVal recalcularOptimo As Boolean, ByVal codigoUbicacion As Global.System.Nullable(Of Short), ByVal Original_codigoProducto As Integer, ByVal Original_descripcionProducto As String, ByVal Original_estatus As String, ByVal Original_gravaIVA As Boolean, ByVal Original_codigoFamilia As String, ByVal Original_codigoSubFamilia As String, ByVal Original_codigoSsbFamilia As String, ByVal Original_codigoSssFamilia As String, ByVal Original_tipoProducto As String, ByVal Original_codigoLaboratorio As Global.System.Nullable(Of Integer), ByVal Original_codigoClasificacionSSA As String, ByVal Original_sinDescuento As Boolean, ByVal Original_sinDevolucion As Boolean, ByVal Original_descomponerPastillero As Boolean, ByVal Original_paquete As Boolean, ByVal Original_tiempoAire As Boolean, ByVal Original_tipoPrecio As String, ByVal Original_precioFinalVenta As Decimal, ByVal Original_precioPublicoVenta As Decimal, ByVal Original_precioFarmaciaCompra As Decimal, ByVal Original_ultimoCosto As Decimal, ByVal Original_recalcularOptimo As Boolean, ByVal Original_codigoUbicacion As Global.System.Nullable(Of Short)) As Integer
            Return Me.Update(descripcionProducto, estatus, gravaIVA, codigoFamilia, codigoSubFamilia, codigoSsbFamilia, codigoSssFamilia, tipoProducto, codigoLaboratorio, codigoClasificacionSSA, sinDescuento, sinDevolucion, descomponerPastillero, paquete, tiempoAire, tipoPrecio, precioFinalVenta, precioPublicoVenta, precioFarmaciaCompra, ultimoCosto, recalcularOptimo, codigoUbicacion, Original_codigoProducto, Original_descripcionProducto, Original_estatus, Original_gravaIVA, Original_codigoFamilia, Original_codigoSubFamilia, Original_codigoSsbFamilia, Original_codigoSssFamilia, Original_tipoProducto, Original_codigoLaboratorio, Original_codigoClasificacionSSA, Original_sinDescuento, Original_sinDevolucion, Original_descomponerPastillero, Original_paquete, Original_tiempoAire, Original_tipoPrecio, Original_precioFinalVenta, Original_precioPublicoVenta, Original_precioFarmaciaCompra, Original_ultimoCosto, Original_recalcularOptimo, Original_codigoUbicacion, Original_codigoProducto)
        End Function
    End Class
    
End Namespace
