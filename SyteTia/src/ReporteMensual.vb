' Keeps a list of ItemReporteMensual rows and turns them into pipe-delimited monthly report text,
' one line per row, through the COM-visible IReporteMensual interface. Rows come in through
' AgregarItem or the Renglones setter and leave through EliminaItem. Both report generators read
' the same list in insertion order and differ only in the time of the date field. Each generator
' has a file-name builder that differs only in its leading digit.
Imports System.Text
Imports System.Collections.Generic
Imports System.Runtime.InteropServices


<Guid("48F0A6AB-DB51-4ae3-A0BF-6770BDC17C4D")> _
<ComVisible(True)> _
Public Class ReporteMensual
    Implements IReporteMensual

    ''' <summary>
    ''' Holds the rows. The constructor creates it empty, so the generators can read it before any
    ''' item is added.
    ''' </summary>
    Private lRenglones As List(Of ItemReporteMensual)
    Sub New()
        lRenglones = New List(Of ItemReporteMensual)
    End Sub

    Public Property Renglones() As ItemReporteMensual() Implements IReporteMensual.Renglones
        Get
            ' Returns a new array on each call, so replacing slots in that array does not change
            ' the stored rows.
            Return lRenglones.ToArray()
        End Get
        Set(ByVal value As ItemReporteMensual())
            ' Copies the given array into a new list and replaces all current rows. Passing
            ' Nothing makes the List constructor throw ArgumentNullException.
            lRenglones = New List(Of ItemReporteMensual)(value)
        End Set
    End Property

    Sub AgregarItem(ByVal item As ItemReporteMensual) Implements IReporteMensual.AgregarItem
        lRenglones.Add(item)
    End Sub

    Sub EliminaItem(ByVal item As ItemReporteMensual) Implements IReporteMensual.EliminaItem
        Try
            ' List.Remove deletes only the first element equal to item. It returns False when
            ' nothing matches, so removing an item that is not in the list does nothing.
            lRenglones.Remove(item)
        Catch ex As Exception
            Throw New Exception("error al eliminar Item", ex)
        End Try
    End Sub

    Function fnGeneraReporteMensual() As String Implements IReporteMensual.fnGeneraReporteMensual
        Try
            Dim sb As New StringBuilder

            ' Each row becomes 12 fields framed by 13 pipes. Empty customs fields still write
            ' their pipe, so the column count never changes.
            For Each item In lRenglones
                sb.Append("|")
                sb.Append(item.RFC.ToUpper)
                sb.Append("|" + item.Serie.ToUpper)
                sb.Append("|" + item.Folio.ToString)
                ' Year and approval number are joined with no separator inside one field. For
                ' example, year 2010 and number "123" give "|2010123".
                sb.Append("|" + item.AñoAprobacion.ToString + item.NoAprobacion)
                sb.Append("|" + Format(item.FechaExpedicion, "dd/MM/yyyy HH:mm:ss"))
                sb.Append("|" + item.Total.ToString)
                sb.Append("|" + item.IVA.ToString)
                sb.Append("|" + item.Estatus.ToUpper)
                sb.Append("|" + item.TipoComprobante.ToString)
                If Not String.IsNullOrEmpty(item.Pedimento) Then
                    sb.Append("|" + item.Pedimento)
                Else
                    sb.Append("|")
                End If
                If Not String.IsNullOrEmpty(item.FechaPedimento) Then
                    sb.Append("|" + item.FechaPedimento)
                Else
                    sb.Append("|")
                End If
                If Not String.IsNullOrEmpty(item.Aduana) Then
                    sb.Append("|" + item.Aduana)
                Else
                    sb.Append("|")
                End If

                sb.AppendLine("|")
            Next
            ' Removes the final Environment.NewLine, so the text has no trailing line break. With
            ' no rows the length is zero, Remove gets a negative start and throws, and the Catch
            ' wraps that error.
            sb.Remove(sb.Length - System.Environment.NewLine.Length, System.Environment.NewLine.Length)
            Return sb.ToString
        Catch ex As Exception
            Throw New Exception("error al crear el reporte Mensual", ex)
        End Try
    End Function
    Function fnGenerarReporteMensualFactImpresas() As String
        Try
            Dim sb As New StringBuilder

            For Each item In lRenglones
                sb.Append("|")
                sb.Append(item.RFC.ToUpper)
                sb.Append("|" + item.Serie.ToUpper)
                sb.Append("|" + item.Folio.ToString)
                sb.Append("|" + item.AñoAprobacion.ToString + item.NoAprobacion)
                ' The zeros are not date specifiers, so each row shows a literal 00:00:00 time
                ' whatever the hour of expedition.
                sb.Append("|" + Format(item.FechaExpedicion, "dd/MM/yyyy 00:00:00"))
                sb.Append("|" + item.Total.ToString)
                sb.Append("|" + item.IVA.ToString)
                sb.Append("|" + item.Estatus.ToUpper)
                sb.Append("|" + item.TipoComprobante.ToString)
                If Not String.IsNullOrEmpty(item.Pedimento) Then
                    sb.Append("|" + item.Pedimento)
                Else
                    sb.Append("|")
                End If
                If Not String.IsNullOrEmpty(item.FechaPedimento) Then
                    sb.Append("|" + item.FechaPedimento)
                Else
                    sb.Append("|")
                End If
                If Not String.IsNullOrEmpty(item.Aduana) Then
                    sb.Append("|" + item.Aduana)
                Else
                    sb.Append("|")
                End If

                sb.AppendLine("|")
            Next
            sb.Remove(sb.Length - System.Environment.NewLine.Length, System.Environment.NewLine.Length)
            Return sb.ToString
        Catch ex As Exception
            Throw New Exception("error al crear el reporte Mensual", ex)
        End Try
    End Function

    Public Function fnGenerarNombreReporte(ByVal rfc As String, ByVal mes As Integer, ByVal año As Integer) As String Implements IReporteMensual.fnGenerarNombreReporte
        ' Builds "1" + upper-case RFC + month + year + ".txt", adding a leading zero only to
        ' one-digit months. For example, "abc", 3 and 2011 give "1ABC032011.txt".
        Return "1" + rfc.ToUpper + IIf(mes.ToString.Length = 2, mes.ToString, "0" + mes.ToString) + año.ToString + ".txt"
    End Function

    Public Function fnGenerarNombreReporteFactImpresas(ByVal rfc As String, ByVal mes As Integer, ByVal año As Integer) As String
        Return "2" + rfc.ToUpper + IIf(mes.ToString.Length = 2, mes.ToString, "0" + mes.ToString) + año.ToString + ".txt"
    End Function

    ''' <summary>
    ''' Regresa el formato del reporte de pedimentos unificado
    ''' </summary>
    Function fnRegresaFormatoPedimentos(ByVal CFD As Object) As String
        Dim pedimentos As String = ""
        Dim fechas As String = ""
        Dim aduanas As String = ""
        ' CFD is late-bound, so Conceptos.Length is read before the type check. An object without
        ' Conceptos fails here with a late-binding error, not with the exception below.
        Dim NumeroConceptos As Integer = CFD.Conceptos.Length
        Dim contador As Integer = 0
        If TypeOf CFD Is Comprobante Or TypeOf CFD Is ComprobanteCFD2012 Then
            For Each Relacion As Concepto In CFD.Conceptos
                If Not Relacion.InformacionAduanera Is Nothing Then
                    ' Duplicates are found by searching the accumulated text, so a number that is
                    ' part of one already added is skipped as well. Date and office are added only
                    ' with a new number, which keeps the three lists aligned by position.
                    If Not pedimentos.Contains(Relacion.InformacionAduanera.numero) Then
                        pedimentos += Relacion.InformacionAduanera.numero + ","
                        fechas += Format(CDate(Relacion.InformacionAduanera.fecha), "dd/MM/yyyy") + ","
                        aduanas += Relacion.InformacionAduanera.aduana + ","
                    End If
                End If
                contador += 1
                ' On the last concept the trailing commas are removed. With no concepts the loop
                ' never runs and the result is "||".
                If contador = NumeroConceptos Then
                    If pedimentos.Length > 0 Then
                        pedimentos = pedimentos.Remove(pedimentos.Length - 1, 1)
                    End If
                    If fechas.Length > 0 Then
                        fechas = fechas.Remove(fechas.Length - 1, 1)
                    End If
                    If aduanas.Length > 0 Then
                        aduanas = aduanas.Remove(aduanas.Length - 1, 1)
                    End If
                End If
            Next

            ' For example, distinct pedimentos P1 and P2 give "P1,P2|date1,date2|office1,office2".
            Return pedimentos + "|" + fechas + "|" + aduanas
        Else
            Throw New Exception("se esperaba un objeto de tipo SyteTia.Comprobante o SyteTia.ComprobanteCFD2012")
        End If


    End Function
End Class
