Option Strict Off
Option Explicit On

Namespace InventariosDSTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExistenciasDTTableAdapter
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
            tableMapping.DataSetTable = "ExistenciasDT"
            tableMapping.ColumnMappings.Add("codigoProducto", "codigoProducto")
            tableMapping.ColumnMappings.Add("codigoSucursal", "codigoSucursal")
            tableMapping.ColumnMappings.Add("periodo", "periodo")
            tableMapping.ColumnMappings.Add("existenciaInicial", "existenciaInicial")
            tableMapping.ColumnMappings.Add("costoInventarioInicial", "costoInventarioInicial")
            tableMapping.ColumnMappings.Add("fechaInventarioInicial", "fechaInventarioInicial")
            tableMapping.ColumnMappings.Add("existenciaActual", "existenciaActual")
            tableMapping.ColumnMappings.Add("costoPromedio", "costoPromedio")
            tableMapping.ColumnMappings.Add("ultimoCosto", "ultimoCosto")
            tableMapping.ColumnMappings.Add("fechaUltimaCompra", "fechaUltimaCompra")
            tableMapping.ColumnMappings.Add("fechaUltimaVenta", "fechaUltimaVenta")
            tableMapping.ColumnMappings.Add("inventarioOptimo", "inventarioOptimo")
            tableMapping.ColumnMappings.Add("intentosPedido", "intentosPedido")
            tableMapping.ColumnMappings.Add("noAbastecido", "noAbastecido")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[invExistencias] WHERE (([codigoProducto] = @Original_codigoPr"& _ 
                "oducto) AND ([codigoSucursal] = @Original_codigoSucursal) AND ([periodo] = @Orig"& _ 
                "inal_periodo) AND ([existenciaInicial] = @Original_existenciaInicial) AND ([cost"& _ 
                "oInventarioInicial] = @Original_costoInventarioInicial) AND ((@IsNull_fechaInvent"& _ 
                "arioInicial = 1 AND [fechaInventarioInicial] IS NULL) OR ([fechaInventarioInicia"& _ 
                "l] = @Original_fechaInventarioInicial)) AND ([existenciaActual] = @Original_exist"& _ 
                "enciaActual) AND ([costoPromedio] = @Original_costoPromedio) AND ([ultimoCosto] "& _ 
                "= @Original_ultimoCosto) AND ((@IsNull_fechaUltimaCompra = 1 AND [fechaUltimaCom"& _ 
                "pra] IS NULL) OR ([fechaUltimaCompra] = @Original_fechaUltimaCompra)) AND ((@IsNu"& _ 
                "ll_fechaUltimaVenta = 1 AND [fechaUltimaVenta] IS NULL) OR ([fechaUltimaVenta] = "& _ 
                "@Original_fechaUltimaVenta)) AND ([inventarioOptimo] = @Original_inventarioOptimo"& _ 
                ") AND ([intentosPedido] = @Original_intentosPedido) AND ([noAbastecido] = @Origin"& _ 
                "al_noAbastecido))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_periodo", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "periodo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_existenciaInicial", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "existenciaInicial", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_costoInventarioInicial", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "costoInventarioInicial", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaInventarioInicial", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaInventarioInicial", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaInventarioInicial", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaInventarioInicial", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_existenciaActual", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "existenciaActual", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_costoPromedio", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "costoPromedio", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ultimoCosto", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ultimoCosto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaUltimaCompra", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaUltimaCompra", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaUltimaCompra", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaUltimaCompra", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaUltimaVenta", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaUltimaVenta", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaUltimaVenta", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaUltimaVenta", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_inventarioOptimo", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "inventarioOptimo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_intentosPedido", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "intentosPedido", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_noAbastecido", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "noAbastecido", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[invExistencias] ([codigoProducto], [codigoSucursal], [periodo]"& _ 
                ", [existenciaInicial], [costoInventarioInicial], [fechaInventarioInicial], [exist"& _ 
                "enciaActual], [costoPromedio], [ultimoCosto], [fechaUltimaCompra], [fechaUltimaV"& _ 
                "enta], [inventarioOptimo], [intentosPedido], [noAbastecido]) VALUES (@codigoProd"& _ 
                "ucto, @codigoSucursal, @periodo, @existenciaInicial, @costoInventarioInicial, @f"& _ 
                "echaInventarioInicial, @existenciaActual, @costoPromedio, @ultimoCosto, @fechaUl"& _ 
                "timaCompra, @fechaUltimaVenta, @inventarioOptimo, @intentosPedido, @noAbastecido"& _ 
                ");"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELE"& _ 
                "CT codigoProducto, codigoSucursal, periodo, existenciaInicial, costoInventarioIn"& _ 
                "icial, fechaInventarioInicial, existenciaActual, costoPromedio, ultimoCosto, fec"& _ 
                "haUltimaCompra, fechaUltimaVenta, inventarioOptimo, intentosPedido, noAbastecido"& _ 
                " FROM invExistencias WHERE (codigoProducto = @codigoProducto) AND (codigoSucursa"& _ 
                "l = @codigoSucursal) AND (periodo = @periodo)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@periodo", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "periodo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@existenciaInicial", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "existenciaInicial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@costoInventarioInicial", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "costoInventarioInicial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaInventarioInicial", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaInventarioInicial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@existenciaActual", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "existenciaActual", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@costoPromedio", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "costoPromedio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ultimoCosto", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ultimoCosto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaUltimaCompra", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaUltimaCompra", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaUltimaVenta", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaUltimaVenta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@inventarioOptimo", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "inventarioOptimo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@intentosPedido", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "intentosPedido", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@noAbastecido", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "noAbastecido", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[invExistencias] SET [codigoProducto] = @codigoProducto, [codigoSuc"& _ 
                "ursal] = @codigoSucursal, [periodo] = @periodo, [existenciaInicial] = @existencia"& _ 
                "Inicial, [costoInventarioInicial] = @costoInventarioInicial, [fechaInventarioIni"& _ 
                "cial] = @fechaInventarioInicial, [existenciaActual] = @existenciaActual, [costoPr"& _ 
                "omedio] = @costoPromedio, [ultimoCosto] = @ultimoCosto, [fechaUltimaCompra] = @f"& _ 
                "echaUltimaCompra, [fechaUltimaVenta] = @fechaUltimaVenta, [inventarioOptimo] = @i"& _ 
                "nventarioOptimo, [intentosPedido] = @intentosPedido, [noAbastecido] = @noAbastec"& _ 
                "ido WHERE (([codigoProducto] = @Original_codigoProducto) AND ([codigoSucursal] ="& _ 
                " @Original_codigoSucursal) AND ([periodo] = @Original_periodo) AND ([existenciaI"& _ 
                "nicial] = @Original_existenciaInicial) AND ([costoInventarioInicial] = @Original"& _ 
                "_costoInventarioInicial) AND ((@IsNull_fechaInventarioInicial = 1 AND [fechaInve"& _ 
                "ntarioInicial] IS NULL) OR ([fechaInventarioInicial] = @Original_fechaInventarioI"& _ 
                "nicial)) AND ([existenciaActual] = @Original_existenciaActual) AND ([costoPromed"& _ 
                "io] = @Original_costoPromedio) AND ([ultimoCosto] = @Original_ultimoCosto) AND (("& _ 
                "@IsNull_fechaUltimaCompra = 1 AND [fechaUltimaCompra] IS NULL) OR ([fechaUltimaC"& _ 
                "ompra] = @Original_fechaUltimaCompra)) AND ((@IsNull_fechaUltimaVenta = 1 AND [fe"& _ 
                "chaUltimaVenta] IS NULL) OR ([fechaUltimaVenta] = @Original_fechaUltimaVenta)) AN"& _ 
                "D ([inventarioOptimo] = @Original_inventarioOptimo) AND ([intentosPedido] = @Ori"& _ 
                "ginal_intentosPedido) AND ([noAbastecido] = @Original_noAbastecido));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT"& _ 
                " codigoProducto, codigoSucursal, periodo, existenciaInicial, costoInventarioInici"& _ 
                "al, fechaInventarioInicial, existenciaActual, costoPromedio, ultimoCosto, fechaUl"& _ 
                "timaCompra, fechaUltimaVenta, inventarioOptimo, intentosPedido, noAbastecido FROM"& _ 
                " invExistencias WHERE (codigoProducto = @codigoProducto) AND (codigoSucursal = @c"& _ 
                "odigoSucursal) AND (periodo = @periodo)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@periodo", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "periodo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@existenciaInicial", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "existenciaInicial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@costoInventarioInicial", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "costoInventarioInicial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaInventarioInicial", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaInventarioInicial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@existenciaActual", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "existenciaActual", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@costoPromedio", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "costoPromedio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ultimoCosto", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ultimoCosto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaUltimaCompra", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaUltimaCompra", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@fechaUltimaVenta", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaUltimaVenta", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@inventarioOptimo", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "inventarioOptimo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@intentosPedido", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "intentosPedido", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@noAbastecido", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "noAbastecido", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoProducto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoProducto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoSucursal", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoSucursal", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_periodo", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "periodo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_existenciaInicial", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "existenciaInicial", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_costoInventarioInicial", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "costoInventarioInicial", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaInventarioInicial", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaInventarioInicial", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaInventarioInicial", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaInventarioInicial", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_existenciaActual", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "existenciaActual", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_costoPromedio", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "costoPromedio", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ultimoCosto", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ultimoCosto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaUltimaCompra", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaUltimaCompra", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaUltimaCompra", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaUltimaCompra", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_fechaUltimaVenta", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaUltimaVenta", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_fechaUltimaVenta", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "fechaUltimaVenta", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_inventarioOptimo", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "inventarioOptimo", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_intentosPedido", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "intentosPedido", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_noAbastecido", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "noAbastecido", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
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
            Me._commandCollection(0).CommandText = "SELECT codigoProducto, codigoSucursal, periodo, existenciaInicial, costoInventari"& _ 
                "oInicial, fechaInventarioInicial, existenciaActual, costoPromedio, ultimoCosto, f"& _ 
                "echaUltimaCompra, fechaUltimaVenta, inventarioOptimo, intentosPedido, noAbastecid"& _ 
                "o FROM dbo.invExistencias"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As InventariosDS.ExistenciasDTDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As InventariosDS.ExistenciasDTDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As InventariosDS.ExistenciasDTDataTable = New InventariosDS.ExistenciasDTDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As InventariosDS.ExistenciasDTDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As InventariosDS) As Integer
            Return Me.Adapter.Update(dataSet, "ExistenciasDT")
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
        Public Overloads Overridable Function Delete(ByVal Original_codigoProducto As Integer, ByVal Original_codigoSucursal As Integer, ByVal Original_periodo As String, ByVal Original_existenciaInicial As Decimal, ByVal Original_costoInventarioInicial As Decimal, ByVal Original_fechaInventarioInicial As Global.System.Nullable(Of Date), ByVal Original_existenciaActual As Decimal, ByVal Original_costoPromedio As Decimal, ByVal Original_ultimoCosto As Decimal, ByVal Original_fechaUltimaCompra As Global.System.Nullable(Of Date), ByVal Original_fechaUltimaVenta As Global.System.Nullable(Of Date), ByVal Original_inventarioOptimo As Decimal, ByVal Original_intentosPedido As Short, ByVal Original_noAbastecido As Boolean) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_codigoProducto,Integer)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_codigoSucursal,Integer)
            If (Original_periodo Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_periodo")
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_periodo,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_existenciaInicial,Decimal)
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_costoInventarioInicial,Decimal)
            If (Original_fechaInventarioInicial.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_fechaInventarioInicial.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_existenciaActual,Decimal)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_costoPromedio,Decimal)
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_ultimoCosto,Decimal)
            If (Original_fechaUltimaCompra.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_fechaUltimaCompra.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Original_fechaUltimaVenta.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_fechaUltimaVenta.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_inventarioOptimo,Decimal)
            Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_intentosPedido,Short)
            Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_noAbastecido,Boolean)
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
        Public Overloads Overridable Function Insert(ByVal codigoProducto As Integer, ByVal codigoSucursal As Integer, ByVal periodo As String, ByVal existenciaInicial As Decimal, ByVal costoInventarioInicial As Decimal, ByVal fechaInventarioInicial As Global.System.Nullable(Of Date), ByVal existenciaActual As Decimal, ByVal costoPromedio As Decimal, ByVal ultimoCosto As Decimal, ByVal fechaUltimaCompra As Global.System.Nullable(Of Date), ByVal fechaUltimaVenta As Global.System.Nullable(Of Date), ByVal inventarioOptimo As Decimal, ByVal intentosPedido As Short, ByVal noAbastecido As Boolean) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(codigoProducto,Integer)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(codigoSucursal,Integer)
            If (periodo Is Nothing) Then
                Throw New Global.System.ArgumentNullException("periodo")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(periodo,String)
            End If
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(existenciaInicial,Decimal)
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(costoInventarioInicial,Decimal)
            If (fechaInventarioInicial.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(fechaInventarioInicial.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(existenciaActual,Decimal)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(costoPromedio,Decimal)
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(ultimoCosto,Decimal)
            If (fechaUltimaCompra.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(fechaUltimaCompra.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (fechaUltimaVenta.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(fechaUltimaVenta.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(inventarioOptimo,Decimal)
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(intentosPedido,Short)
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(noAbastecido,Boolean)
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
        Public Overloads Overridable Function Update(ByVal codigoProducto As Integer, ByVal codigoSucursal As Integer, ByVal periodo As String, ByVal existenciaInicial As Decimal, ByVal costoInventarioInicial As Decimal, ByVal fechaInventarioInicial As Global.System.Nullable(Of Date), ByVal existenciaActual As Decimal, ByVal costoPromedio As Decimal, ByVal ultimoCosto As Decimal, ByVal fechaUltimaCompra As Global.System.Nullable(Of Date), ByVal fechaUltimaVenta As Global.System.Nullable(Of Date), ByVal inventarioOptimo As Decimal, ByVal intentosPedido As Short, ByVal noAbastecido As Boolean, ByVal Original_codigoProducto As Integer, ByVal Original_codigoSucursal As Integer, ByVal Original_periodo As String, ByVal Original_existenciaInicial As Decimal, ByVal Original_costoInventarioInicial As Decimal, ByVal Original_fechaInventarioInicial As Global.System.Nullable(Of Date), ByVal Original_existenciaActual As Decimal, ByVal Original_costoPromedio As Decimal, ByVal Original_ultimoCosto As Decimal, ByVal Original_fechaUltimaCompra As Global.System.Nullable(Of Date), ByVal Original_fechaUltimaVenta As Global.System.Nullable(Of Date), ByVal Original_inventarioOptimo As Decimal, ByVal Original_intentosPedido As Short, ByVal Original_noAbastecido As Boolean) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(codigoProducto,Integer)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(codigoSucursal,Integer)
            If (periodo Is Nothing) Then
                Throw New Global.System.ArgumentNullException("periodo")
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(periodo,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(existenciaInicial,Decimal)
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(costoInventarioInicial,Decimal)
            If (fechaInventarioInicial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(fechaInventarioInicial.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(existenciaActual,Decimal)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(costoPromedio,Decimal)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(ultimoCosto,Decimal)
            If (fechaUltimaCompra.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(fechaUltimaCompra.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (fechaUltimaVenta.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(fechaUltimaVenta.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(inventarioOptimo,Decimal)
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(intentosPedido,Short)
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(noAbastecido,Boolean)
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_codigoProducto,Integer)
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_codigoSucursal,Integer)
            If (Original_periodo Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_periodo")
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_periodo,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_existenciaInicial,Decimal)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_costoInventarioInicial,Decimal)
            If (Original_fechaInventarioInicial.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_fechaInventarioInicial.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_existenciaActual,Decimal)
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_costoPromedio,Decimal)
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_ultimoCosto,Decimal)
            If (Original_fechaUltimaCompra.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_fechaUltimaCompra.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (Original_fechaUltimaVenta.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_fechaUltimaVenta.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_inventarioOptimo,Decimal)
            Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_intentosPedido,Short)
            Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Original_noAbastecido,Boolean)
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
        Public Overloads Overridable Function Update(ByVal existenciaInicial As Decimal, ByVal costoInventarioInicial As Decimal, ByVal fechaInventarioInicial As Global.System.Nullable(Of Date), ByVal existenciaActual As Decimal, ByVal costoPromedio As Decimal, ByVal ultimoCosto As Decimal, ByVal fechaUltimaCompra As Global.System.Nullable(Of Date), ByVal fechaUltimaVenta As Global.System.Nullable(Of Date), ByVal inventarioOptimo As Decimal, ByVal intentosPedido As Short, ByVal noAbastecido As Boolean, ByVal Original_codigoProducto As Integer, ByVal Original_codigoSucursal As Integer, ByVal Original_periodo As String, ByVal Original_existenciaInicial As Decimal, ByVal Original_costoInventarioInicial As Decimal, ByVal Original_fechaInventarioInicial As Global.System.Nullable(Of Date), ByVal Original_existenciaActual As Decimal, ByVal Original_costoPromedio As Decimal, ByVal Original_ultimoCosto As Decimal, ByVal Original_fechaUltimaCompra As Global.System.Nullable(Of Date), ByVal Original_fechaUltimaVenta As Global.System.Nullable(Of Date), ByVal Original_inventarioOptimo As Decimal, ByVal Original_intentosPedido As Short, ByVal Original_noAbastecido As Boolean) As Integer
            Return Me.Update(Original_codigoProducto, Original_codigoSucursal, Original_periodo, existenciaInicial, costoInventarioInicial, fechaInventarioInicial, existenciaActual, costoPromedio, ultimoCosto, fechaUltimaCompra, fechaUltimaVenta, inventarioOptimo, intentosPedido, noAbastecido, Original_codigoProducto, Original_codigoSucursal, Original_periodo, Original_existenciaInicial, Original_costoInventarioInicial, Original_fechaInventarioInicial, Original_existenciaActual, Original_costoPromedio, Original_ultimoCosto, Original_fechaUltimaCompra, Original_fechaUltimaVenta, Original_inventarioOptimo, Original_intentosPedido, Original_noAbastecido)
        End Function
    End Class
    
End Namespace
