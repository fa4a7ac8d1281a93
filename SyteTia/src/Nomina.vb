Imports System.IO
Imports System.Xml.Serialization
''' <summary>
''' Complemento de nomina 1.1 (http://www.sat.gob.mx/nomina). Los atributos opcionales van como
''' texto: los que quedan en Nothing no se escriben en el xml.
''' </summary>
<Serializable(), XmlType([Namespace]:=Nomina.NS), XmlRoot("Nomina", [Namespace]:=Nomina.NS)> _
Public Class Nomina
    Public Const NS As String = "http://www.sat.gob.mx/nomina"

    <XmlAttribute()> Public Property Version As String = "1.1"
    <XmlAttribute()> Public Property RegistroPatronal As String
    <XmlAttribute()> Public Property NumEmpleado As String
    <XmlAttribute()> Public Property CURP As String
    <XmlAttribute()> Public Property TipoRegimen As Integer
    <XmlAttribute()> Public Property NumSeguridadSocial As String
    <XmlAttribute()> Public Property FechaPago As String
    <XmlAttribute()> Public Property FechaInicialPago As String
    <XmlAttribute()> Public Property FechaFinalPago As String
    <XmlAttribute()> Public Property NumDiasPagados As Decimal
    <XmlAttribute()> Public Property Departamento As String
    <XmlAttribute()> Public Property CLABE As String
    <XmlAttribute()> Public Property Banco As String
    <XmlAttribute()> Public Property FechaInicioRelLaboral As String
    <XmlAttribute()> Public Property Antiguedad As String
    <XmlAttribute()> Public Property Puesto As String
    <XmlAttribute()> Public Property TipoContrato As String
    <XmlAttribute()> Public Property TipoJornada As String
    <XmlAttribute()> Public Property PeriodicidadPago As String
    <XmlAttribute()> Public Property SalarioBaseCotApor As String
    <XmlAttribute()> Public Property RiesgoPuesto As String
    <XmlAttribute()> Public Property SalarioDiarioIntegrado As String

    Public Property Percepciones As NominaPercepciones
    Public Property Deducciones As NominaDeducciones
    <XmlArrayItem("Incapacidad")> Public Property Incapacidades As NominaIncapacidad()
    <XmlArrayItem("HorasExtra")> Public Property HorasExtras As NominaHorasExtra()

    ''' <summary>
    ''' Serializa el complemento con el prefijo nomina, listo para ir dentro de Complemento.
    ''' </summary>
    Public Function ToXml() As String
        Dim espacios As New XmlSerializerNamespaces()
        espacios.Add("nomina", NS)
        Using escritor As New StringWriter()
            Dim serializador As New XmlSerializer(GetType(Nomina))
            serializador.Serialize(escritor, Me, espacios)
            Return escritor.ToString()
        End Using
    End Function
End Class

<Serializable(), XmlType([Namespace]:=Nomina.NS)> _
Public Class NominaPercepciones
    <XmlAttribute()> Public Property TotalGravado As Decimal
    <XmlAttribute()> Public Property TotalExento As Decimal
    <XmlElement("Percepcion")> Public Property Percepcion As NominaConcepto()
End Class

<Serializable(), XmlType([Namespace]:=Nomina.NS)> _
Public Class NominaDeducciones
    <XmlAttribute()> Public Property TotalGravado As Decimal
    <XmlAttribute()> Public Property TotalExento As Decimal
    <XmlElement("Deduccion")> Public Property Deduccion As NominaConcepto()
End Class

''' <summary>
''' Renglon de percepcion o deduccion: lleva TipoPercepcion o TipoDeduccion segun el nodo.
''' </summary>
<Serializable(), XmlType([Namespace]:=Nomina.NS)> _
Public Class NominaConcepto
    <XmlAttribute("TipoPercepcion")> Public Property TipoPercepcion As String
    <XmlAttribute("TipoDeduccion")> Public Property TipoDeduccion As String
    <XmlAttribute()> Public Property Clave As String
    <XmlAttribute()> Public Property Concepto As String
    <XmlAttribute()> Public Property ImporteGravado As Decimal
    <XmlAttribute()> Public Property ImporteExento As Decimal
End Class

<Serializable(), XmlType([Namespace]:=Nomina.NS)> _
Public Class NominaIncapacidad
    <XmlAttribute()> Public Property DiasIncapacidad As Decimal
    <XmlAttribute()> Public Property TipoIncapacidad As Integer
    <XmlAttribute()> Public Property Descuento As Decimal
End Class

<Serializable(), XmlType([Namespace]:=Nomina.NS)> _
Public Class NominaHorasExtra
    <XmlAttribute()> Public Property Dias As Integer
    <XmlAttribute()> Public Property TipoHoras As NominaHorasExtraTipoHoras
    <XmlAttribute()> Public Property HorasExtra As Integer
    <XmlAttribute()> Public Property ImportePagado As Decimal
End Class
