' Gives typed read and write access to the rows of three tables in the ComprasDS data set, one
' nested DataRow subclass per table. Each row class is built from a DataRowBuilder and caches its
' owning table once in the constructor. Every property then passes that table's column object to
' the base DataRow indexer, so all values live in the DataRow and none live in the row class.
' Columns that may hold DBNull come with an Is…Null / Set…Null pair, and callers must test Is…Null
' before reading them because a null read throws instead of returning a default. Money columns are
' Decimal in some places and Double in others, so values copied between tables change numeric
' type.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data


Partial Public Class ComprasDS
    Inherits DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ComprasDetGridDTRow
        Inherits DataRow
        
        ''' <summary>
        ''' The owning table, cast to its typed class and cached so that each accessor can reach its
        ''' column objects without recasting Me.Table. Every property and Is/Set…Null method depends
        ''' on this field, so it must be assigned before any of them runs.
        ''' </summary>
        Private tableComprasDetGridDT As ComprasDetGridDTDataTable
        
        ''' <summary>
        ''' Friend limits construction to code in this assembly; the owning table creates the row
        ''' and passes a builder that ties the row to that table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor must run first, because Me.Table is read from the
            ' builder-initialised base row and is not usable before this call.
            MyBase.New(rb)
            ' The cast throws InvalidCastException if the builder belongs to a table of any other
            ' type, so a row of this class can only exist inside a ComprasDetGridDTDataTable.
            Me.tableComprasDetGridDT = CType(Me.Table,ComprasDetGridDTDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                ' This column has no null check and no Is…Null pair, so it is treated as always
                ' set; if it does hold DBNull, CType raises a plain InvalidCastException rather
                ' than a StrongTypingException.
                Return CType(Me(Me.tableComprasDetGridDT.codigoProductoColumn),Integer)
            End Get
            Set
                ' Writes go through the DataRow indexer, which converts the value to the column's
                ' DataType and raises the table's column-changing and column-changed events; on a
                ' deleted row the indexer throws DeletedRowInaccessibleException.
                Me(Me.tableComprasDetGridDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                ' Read without a null guard, like codigoProducto, so the code treats this text
                ' column as required.
                Return CType(Me(Me.tableComprasDetGridDT.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tableComprasDetGridDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                ' The guarded reads below all follow the same pattern: reading DBNull makes CType
                ' throw InvalidCastException. That exception is rethrown as a
                ' StrongTypingException that names the column and table and keeps the original as
                ' its inner exception.
                Try 
                    Return CType(Me(Me.tableComprasDetGridDT.descripcionProductoColumn),String)
                Catch e As InvalidCastException
                    ' Callers that can meet a missing description should call
                    ' IsdescripcionProductoNull first, since this getter has no default value to
                    ' fall back on.
                    Throw New StrongTypingException("The value for column 'descripcionProducto' in table 'ComprasDetGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasDetGridDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadCompra() As Decimal
            Get
                ' The two quantities are separate columns, and nothing in this row keeps one in
                ' step with the other; each must be set on its own.
                Return CType(Me(Me.tableComprasDetGridDT.cantidadCompraColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetGridDT.cantidadCompraColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadPedida() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetGridDT.cantidadPedidaColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetGridDT.cantidadPedidaColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioPublico() As Double
            Get
                Try 
                    ' precioPublico is Double while precioUnitario is Decimal. Visual Basic widens
                    ' Decimal to Double in mixed arithmetic, so the result loses exactness: 0.1 +
                    ' 0.2 as Double gives 0.30000000000000004, while as Decimal it gives 0.3.
                    Return CType(Me(Me.tableComprasDetGridDT.precioPublicoColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'precioPublico' in table 'ComprasDetGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasDetGridDT.precioPublicoColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioUnitario() As Decimal
            Get
                ' Read without a null guard, so a DBNull unit price fails as InvalidCastException.
                Return CType(Me(Me.tableComprasDetGridDT.precioUnitarioColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetGridDT.precioUnitarioColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeOferta() As Decimal
            Get
                ' The percentage and the matching amount (importeOferta) are stored independently;
                ' setting one does not recompute the other, so any code that changes a percentage
                ' must also write the amount.
                Return CType(Me(Me.tableComprasDetGridDT.porcentajeOfertaColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetGridDT.porcentajeOfertaColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeOferta() As Decimal
            Get
                ' Stored value only; the row never derives this amount from porcentajeOferta or
                ' from the prices.
                Return CType(Me(Me.tableComprasDetGridDT.importeOfertaColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetGridDT.importeOfertaColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeFinanciero() As Decimal
            Get
                ' Same independent percentage-and-amount pairing as the offer columns, here for
                ' importeFinanciero.
                Return CType(Me(Me.tableComprasDetGridDT.porcentajeFinancieroColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetGridDT.porcentajeFinancieroColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeFinanciero() As Decimal
            Get
                ' Read without a null guard, like the other amount columns of this pair.
                Return CType(Me(Me.tableComprasDetGridDT.importeFinancieroColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetGridDT.importeFinancieroColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTasaIVA() As Short
            Get
                ' The property type is Short, so valid codes lie between -32768 and 32767; under
                ' Option Strict Off an Integer such as 40000 assigned to it converts implicitly
                ' and throws OverflowException before the setter runs.
                Return CType(Me(Me.tableComprasDetGridDT.codigoTasaIVAColumn),Short)
            End Get
            Set
                Me(Me.tableComprasDetGridDT.codigoTasaIVAColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeTasaIVA() As Decimal
            Get
                ' The rate and the tax amount are separate columns; importeTasaIVA is not
                ' calculated here from porcentajeTasaIVA.
                Return CType(Me(Me.tableComprasDetGridDT.porcentajeTasaIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetGridDT.porcentajeTasaIVAColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeTasaIVA() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetGridDT.importeTasaIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetGridDT.importeTasaIVAColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioNeto() As Double
            Get
                Try 
                    ' A Double price that may be DBNull; test IsprecioNetoNull before reading.
                    Return CType(Me(Me.tableComprasDetGridDT.precioNetoColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'precioNeto' in table 'ComprasDetGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasDetGridDT.precioNetoColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioPublicoOriginal() As Double
            Get
                Try 
                    ' A second public price kept alongside precioPublico, so both can be stored on
                    ' the same row independently.
                    Return CType(Me(Me.tableComprasDetGridDT.precioPublicoOriginalColumn),Double)
                Catch e As InvalidCastException
                    ' The two string pieces are joined into one constant message; the split only
                    ' wraps the source line.
                    Throw New StrongTypingException("The value for column 'precioPublicoOriginal' in table 'ComprasDetGridDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasDetGridDT.precioPublicoOriginalColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costo() As Double
            Get
                Try 
                    ' A nullable Double column, so reads need IscostoNull first.
                    Return CType(Me(Me.tableComprasDetGridDT.costoColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'costo' in table 'ComprasDetGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasDetGridDT.costoColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precio2() As Double
            Get
                Try 
                    ' Like costo, a nullable Double price with its own Is/Set…Null pair.
                    Return CType(Me(Me.tableComprasDetGridDT.precio2Column),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'precio2' in table 'ComprasDetGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasDetGridDT.precio2Column) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioEspecial() As Decimal
            Get
                Try 
                    ' Unlike the other nullable prices in this row, this one is Decimal, so
                    ' arithmetic with costo or precio2 produces a Double.
                    Return CType(Me(Me.tableComprasDetGridDT.precioEspecialColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'precioEspecial' in table 'ComprasDetGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasDetGridDT.precioEspecialColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeBonificacion() As Double
            Get
                Try 
                    ' A nullable Double amount; a missing value surfaces as a
                    ' StrongTypingException, not as zero.
                    Return CType(Me(Me.tableComprasDetGridDT.importeBonificacionColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'importeBonificacion' in table 'ComprasDetGridDT' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasDetGridDT.importeBonificacionColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeTotal() As Decimal
            Get
                Try 
                    ' The row total is a stored, nullable Decimal and is not recomputed from
                    ' quantity, price, offer, financing or tax columns.
                    Return CType(Me(Me.tableComprasDetGridDT.importeTotalColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'importeTotal' in table 'ComprasDetGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasDetGridDT.importeTotalColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            ' IsNull compares the stored value with DBNull, so this returns True after
            ' SetdescripcionProductoNull and stays True until a value is written.
            Return Me.IsNull(Me.tableComprasDetGridDT.descripcionProductoColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            ' Convert.DBNull is the DBNull.Value singleton; writing it through the indexer marks
            ' the column null and raises the same change events as any other write.
            Me(Me.tableComprasDetGridDT.descripcionProductoColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioPublicoNull() As Boolean
            ' Check this before reading precioPublico, whose getter throws on DBNull.
            Return Me.IsNull(Me.tableComprasDetGridDT.precioPublicoColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioPublicoNull()
            ' Clearing the price does not touch precioNeto, precioPublicoOriginal or any other
            ' price column.
            Me(Me.tableComprasDetGridDT.precioPublicoColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioNetoNull() As Boolean
            ' Guards the precioNeto getter.
            Return Me.IsNull(Me.tableComprasDetGridDT.precioNetoColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioNetoNull()
            ' After this call, reading precioNeto throws StrongTypingException until a value is
            ' set again.
            Me(Me.tableComprasDetGridDT.precioNetoColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioPublicoOriginalNull() As Boolean
            ' Guards the precioPublicoOriginal getter.
            Return Me.IsNull(Me.tableComprasDetGridDT.precioPublicoOriginalColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioPublicoOriginalNull()
            Me(Me.tableComprasDetGridDT.precioPublicoOriginalColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoNull() As Boolean
            ' Guards the costo getter.
            Return Me.IsNull(Me.tableComprasDetGridDT.costoColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoNull()
            Me(Me.tableComprasDetGridDT.costoColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprecio2Null() As Boolean
            ' Guards the precio2 getter.
            Return Me.IsNull(Me.tableComprasDetGridDT.precio2Column)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprecio2Null()
            Me(Me.tableComprasDetGridDT.precio2Column) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioEspecialNull() As Boolean
            ' Guards the Decimal precioEspecial getter.
            Return Me.IsNull(Me.tableComprasDetGridDT.precioEspecialColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioEspecialNull()
            Me(Me.tableComprasDetGridDT.precioEspecialColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteBonificacionNull() As Boolean
            ' Guards the importeBonificacion getter.
            Return Me.IsNull(Me.tableComprasDetGridDT.importeBonificacionColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteBonificacionNull()
            Me(Me.tableComprasDetGridDT.importeBonificacionColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteTotalNull() As Boolean
            ' Guards the importeTotal getter.
            Return Me.IsNull(Me.tableComprasDetGridDT.importeTotalColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteTotalNull()
            ' Setting the total to null leaves the individual amount columns unchanged.
            Me(Me.tableComprasDetGridDT.importeTotalColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RepComprasFolioCompraDTRow
        Inherits DataRow
        
        ''' <summary>
        ''' The cached typed table for this row, used by every accessor below in the same way as in
        ''' ComprasDetGridDTRow.
        ''' </summary>
        Private tableRepComprasFolioCompraDT As RepComprasFolioCompraDTDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' As in the detail row class, this cast ties the row to
            ' RepComprasFolioCompraDTDataTable and fails for any other table type.
            Me.tableRepComprasFolioCompraDT = CType(Me.Table,RepComprasFolioCompraDTDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreProveedor() As String
            Get
                ' The supplier name, document and folio columns have no Is…Null pairs and are read
                ' unguarded, so each is expected to hold a value.
                Return CType(Me(Me.tableRepComprasFolioCompraDT.nombreProveedorColumn),String)
            End Get
            Set
                Me(Me.tableRepComprasFolioCompraDT.nombreProveedorColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property documento() As String
            Get
                Return CType(Me(Me.tableRepComprasFolioCompraDT.documentoColumn),String)
            End Get
            Set
                Me(Me.tableRepComprasFolioCompraDT.documentoColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCompra() As String
            Get
                ' The folio is a String here and in RepDevolucionesCompraDTRow, so the two tables
                ' can be matched on it without conversion.
                Return CType(Me(Me.tableRepComprasFolioCompraDT.folioCompraColumn),String)
            End Get
            Set
                Me(Me.tableRepComprasFolioCompraDT.folioCompraColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaFactura() As Date
            Get
                Try 
                    ' Date is a value type and cannot hold null, so a missing invoice date can
                    ' only be detected through IsfechaFacturaNull.
                    Return CType(Me(Me.tableRepComprasFolioCompraDT.fechaFacturaColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'fechaFactura' in table 'RepComprasFolioCompraDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepComprasFolioCompraDT.fechaFacturaColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subTotal() As Decimal
            Get
                ' In this table the amounts are Decimal; the matching columns in
                ' RepDevolucionesCompraDTRow are Double.
                Return CType(Me(Me.tableRepComprasFolioCompraDT.subTotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableRepComprasFolioCompraDT.subTotalColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeOferta() As Decimal
            Get
                Return CType(Me(Me.tableRepComprasFolioCompraDT.importeOfertaColumn),Decimal)
            End Get
            Set
                Me(Me.tableRepComprasFolioCompraDT.importeOfertaColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeFinanciero() As Decimal
            Get
                Return CType(Me(Me.tableRepComprasFolioCompraDT.importeFinancieroColumn),Decimal)
            End Get
            Set
                Me(Me.tableRepComprasFolioCompraDT.importeFinancieroColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeIVA() As Decimal
            Get
                Return CType(Me(Me.tableRepComprasFolioCompraDT.importeIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tableRepComprasFolioCompraDT.importeIVAColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property total() As Decimal
            Get
                Try 
                    ' Only the total and devoluciones amounts of this row may be DBNull; subTotal
                    ' and the other amounts above are read without a guard.
                    Return CType(Me(Me.tableRepComprasFolioCompraDT.totalColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'total' in table 'RepComprasFolioCompraDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepComprasFolioCompraDT.totalColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property devoluciones() As Decimal
            Get
                Try 
                    ' A Decimal amount that may be absent; reading it blindly throws, so use
                    ' IsdevolucionesNull and treat true as no value stored.
                    Return CType(Me(Me.tableRepComprasFolioCompraDT.devolucionesColumn),Decimal)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'devoluciones' in table 'RepComprasFolioCompraDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepComprasFolioCompraDT.devolucionesColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaFacturaNull() As Boolean
            ' Guards the fechaFactura getter.
            Return Me.IsNull(Me.tableRepComprasFolioCompraDT.fechaFacturaColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaFacturaNull()
            ' Clears the invoice date by storing DBNull, since the Date property itself cannot be
            ' set to a null value.
            Me(Me.tableRepComprasFolioCompraDT.fechaFacturaColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstotalNull() As Boolean
            ' Guards the total getter.
            Return Me.IsNull(Me.tableRepComprasFolioCompraDT.totalColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettotalNull()
            Me(Me.tableRepComprasFolioCompraDT.totalColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdevolucionesNull() As Boolean
            ' Guards the devoluciones getter.
            Return Me.IsNull(Me.tableRepComprasFolioCompraDT.devolucionesColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdevolucionesNull()
            ' After this, IsdevolucionesNull returns True and the getter throws until a new amount
            ' is written.
            Me(Me.tableRepComprasFolioCompraDT.devolucionesColumn) = System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class RepDevolucionesCompraDTRow
        Inherits DataRow
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base row must be initialised before Me.Table can be read.
            MyBase.New(rb)
            ' Caches the typed table used by every accessor below; the cast fails if the builder
            ' belongs to another table type.
            Me.tableRepDevolucionesCompraDT = CType(Me.Table,RepDevolucionesCompraDTDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreProveedor() As String
            Get
                Try 
                    ' In this class every column read, text included, is wrapped in the
                    ' DBNull-to-StrongTypingException pattern.
                    Return CType(Me(Me.tableRepDevolucionesCompraDT.nombreProveedorColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'nombreProveedor' in table 'RepDevolucionesCompraDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepDevolucionesCompraDT.nombreProveedorColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioDevolucion() As String
            Get
                Try 
                    Return CType(Me(Me.tableRepDevolucionesCompraDT.folioDevolucionColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'folioDevolucion' in table 'RepDevolucionesCompraDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepDevolucionesCompraDT.folioDevolucionColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCompra() As String
            Get
                Try 
                    Return CType(Me(Me.tableRepDevolucionesCompraDT.folioCompraColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'folioCompra' in table 'RepDevolucionesCompraDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepDevolucionesCompraDT.folioCompraColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaDevolucion() As Date
            Get
                Try 
                    ' A nullable Date, so it needs IsfechaDevolucionNull before reading.
                    Return CType(Me(Me.tableRepDevolucionesCompraDT.fechaDevolucionColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'fechaDevolucion' in table 'RepDevolucionesCompraDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepDevolucionesCompraDT.fechaDevolucionColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subTotal() As Double
            Get
                Try 
                    ' Amounts here are Double; copying them into the Decimal columns of
                    ' RepComprasFolioCompraDTRow converts them, and any binary rounding already
                    ' present in the Double is carried across.
                    Return CType(Me(Me.tableRepDevolucionesCompraDT.subTotalColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'subTotal' in table 'RepDevolucionesCompraDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepDevolucionesCompraDT.subTotalColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeOferta() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRepDevolucionesCompraDT.importeOfertaColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'importeOferta' in table 'RepDevolucionesCompraDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepDevolucionesCompraDT.importeOfertaColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeFinanciero() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRepDevolucionesCompraDT.importeFinancieroColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'importeFinanciero' in table 'RepDevolucionesCompraDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepDevolucionesCompraDT.importeFinancieroColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeBonificacion() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRepDevolucionesCompraDT.importeBonificacionColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'importeBonificacion' in table 'RepDevolucionesCompraDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepDevolucionesCompraDT.importeBonificacionColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeIVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRepDevolucionesCompraDT.importeIVAColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'importeIVA' in table 'RepDevolucionesCompraDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepDevolucionesCompraDT.importeIVAColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Double
            Get
                Try 
                    ' Stored value only, never the sum of subTotal, importeOferta,
                    ' importeFinanciero, importeBonificacion and importeIVA computed here.
                    Return CType(Me(Me.tableRepDevolucionesCompraDT.TotalColumn),Double)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'Total' in table 'RepDevolucionesCompraDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepDevolucionesCompraDT.TotalColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreProveedorNull() As Boolean
            ' Guards the nombreProveedor getter.
            Return Me.IsNull(Me.tableRepDevolucionesCompraDT.nombreProveedorColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreProveedorNull()
            ' Writes DBNull so IsnombreProveedorNull reports True afterwards.
            Me(Me.tableRepDevolucionesCompraDT.nombreProveedorColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioDevolucionNull() As Boolean
            ' Guards the folioDevolucion getter.
            Return Me.IsNull(Me.tableRepDevolucionesCompraDT.folioDevolucionColumn)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioDevolucionNull()
            ' Clears only the return folio; folioCompra keeps its value.
            Me(Me.tableRepDevolucionesCompraDT.folioDevolucionColumn) = System.Convert.DBNull
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioCompraNull() As Boolean
            ' Guards the folioCompra getter, which throws StrongTypingException on DBNull.
            Return Me.IsNull(Me.tableRepDevolucionesCompraDT.folioCompraColumn)
        End Function
        
    End Class
    
End Class
