Partial Class FacturasDS
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class VentasFacturacionDTRow
        Inherits Global.System.Data.DataRow
        
    End Class

End Class
