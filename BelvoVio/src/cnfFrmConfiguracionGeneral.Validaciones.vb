' Validation helpers for the general configuration form that check user input before it is
' accepted, each returning False on the first problem found and True when everything passes. The
' IP, monthly-amount and expense-grid checks show a message to the user before returning False,
' and the monthly check also moves the form to the offending field. The tax-ID check only returns
' a Boolean and leaves messaging to its caller. Any unexpected exception is rethrown wrapped in a
' new exception with a Spanish message naming the validation, so a caller gets either a Boolean or
' a wrapped exception.
Imports ModuloCatalogos.ConfiguracionGeneralDS
Imports ModuloCatalogos.CatalagosDS
Imports System.Data.SqlClient
Imports Presentacion.ventasDS.timbresTB
Imports Torvavan.TI.CalleRo
Imports C1.Win.C1TrueDBGrid
Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase

#Region " Windows Form Designer generated code "

    'Catalago Gastos


    'Configuracion Gastos
#End Region

#Region "Funciones y Procedimientos Privados"


    ''' <summary>
    ''' Null input throws on Trim and comes back wrapped as "Error al validar el RFC", not as False.
    ''' Length and the character checks both use the trimmed text.
    ''' </summary>
    Private Function validaRFC(ByVal RFC As String) As Boolean
        Try
            ' Starts True and is only ever lowered; the loops never exit early, so every position
            ' is inspected, but one failing character is enough to make the result False.
            Dim ValidoRFC As Boolean = True

            RFC = RFC.Trim
            ' The trimmed length picks the layout: 12 characters means a three-letter prefix, 13 a
            ' four-letter one, and any other length goes straight to False. Example:
            ' "ABC123456XY9" has 12 characters, so positions 0-2 must be letters, 3-8 numbers and
            ' 9-11 letters or digits.
            If RFC.Trim.Length = 13 Or RFC.Trim.Length = 12 Then 'para validar la sintaxis de un RFC hay reglas, los RFC regularmente traen 13 caracteres
                If RFC.Trim.Length = 12 Then 'Verifica si es RFC de Personas Morales o Razones Sociales 
                    'Si es de una Razon social, los tres primeros valores son letras, los 6 siguientes son numeros y los 3 ultimos son numeros o letras.
                    For i As Integer = 0 To 2
                        ' Char.IsLetter accepts any Unicode letter, so accented letters and Ñ pass
                        ' as well as A-Z.
                        If Not Char.IsLetter(RFC(i)) Then
                            ValidoRFC = False
                        End If
                    Next

                    For i As Integer = 3 To 8
                        ' Char.IsNumber accepts any Unicode numeric character, not only the digits
                        ' 0-9.
                        If Not Char.IsNumber(RFC(i)) Then
                            ValidoRFC = False
                        End If
                    Next

                    For i As Integer = 9 To 11
                        ' The last three positions may mix letters and digits in any order.
                        If Not Char.IsLetterOrDigit(RFC(i)) Then
                            ValidoRFC = False
                        End If
                    Next
                Else '...es RFC de Personas Físicas
                    'Cuando tiene una longitud 13, son personas Físicas: las primeras 4 son letras, 
                    'las siguientes 6 son numeros y las 3 ultimas son numeros o letras

                    For i As Integer = 0 To 3
                        ' In the 13-character layout every block is shifted one position right of
                        ' the 12-character layout.
                        If Not Char.IsLetter(RFC(i)) Then
                            ValidoRFC = False
                        End If
                    Next

                    For i As Integer = 4 To 9
                        ' Six numeric positions, 4 through 9.
                        If Not Char.IsNumber(RFC(i)) Then
                            ValidoRFC = False
                        End If
                    Next

                    ' Final three positions, 10 through 12, letters or digits.
                    For i As Integer = 10 To 12
                        If Not Char.IsLetterOrDigit(RFC(i)) Then
                            ValidoRFC = False
                        End If
                    Next

                End If

            Else
                ValidoRFC = False
            End If

            Return ValidoRFC
        Catch loEx As Exception
            ' Only the wrapped message reaches the caller; the original error stays available as
            ' the inner exception.
            Throw New Exception("Error al validar el RFC", loEx)
        End Try
    End Function

    ''' <summary>
    ''' Checks the IP address of every carrier row in ldtTelefonicasLDI and stops at the first bad
    ''' row, so the user sees a single message naming that carrier.
    ''' </summary>
    Private Function validaDatosTelefonicas() As Boolean
        Try
            Dim lstrIPs As String()
            For lintCont As Integer = 0 To ldtTelefonicasLDI.Rows.Count - 1

                With ldtTelefonicasLDI(lintCont)
                    ' The split happens before the emptiness test; for a blank address its result
                    ' is simply not used.
                    lstrIPs = .direccionIP.ToString.Split(".")
                    ' A blank address is allowed and its row is skipped without any check.
                    If .direccionIP.Length > 0 Then
                        ' Exactly four dot-separated parts are required: "10.0.0" gives three
                        ' parts and "10.0.0.1." gives five (the last one empty), and both are
                        ' rejected here.
                        If lstrIPs.Length <> 4 Then
                            mostrarMensaje("Escriba una dirección IP válida para la telefónica: '" & .telefonica & "' en el formato: '000.000.000.000'", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Return False
                        Else
                            For lintCont2 As Integer = 0 To lstrIPs.Length - 1
                                Dim lintValor As Integer
                                ' Each part must be non-empty, parse as an Integer and not be
                                ' negative. Integer.TryParse tolerates surrounding spaces and a
                                ' leading sign, so " 7" and "+7" pass, while "-1" parses and is
                                ' then rejected by the sign test.
                                If lstrIPs(lintCont2).Length = 0 OrElse Not Integer.TryParse(lstrIPs(lintCont2), lintValor) OrElse lintValor < 0 Then
                                    mostrarMensaje("Escriba una dirección IP válida para la telefónica: '" & .telefonica & "'", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    Return False
                                End If
                                If CInt(lstrIPs(lintCont2)) > 255 Then
                                    mostrarMensaje("Los valores de la dirección IP para la telefónica '" & .telefonica & "' no pueden ser mayor de 255", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    Return False
                                End If
                            Next
                        End If

                    End If
                End With
            Next

            ' Also reached when the table has no rows.
            Return True
        Catch loError As Exception
            Throw New Exception("Error al tratar de validar los datos de las telefónicas.", loError)
        End Try
    End Function

    ''' <summary>
    ''' Requires all twelve monthly amounts of the sales rhythm, checked January to December, and
    ''' reports only the first empty one. Only emptiness after trimming is tested; the text is not
    ''' checked as a number here.
    ''' </summary>
    Private Function validaDatosRitmoDeVentas() As Boolean
        Try
            If txtRVEnero.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el monto del mes de Enero en la configuración del Ritmo de Ventas", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                ' The section is shown and tab 17 selected before Focus, because a textbox on a
                ' page that is not visible cannot receive focus and the user would not be taken to
                ' the field.
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                TabControl1.SelectedIndex = 17
                txtRVEnero.Focus()
                Return False
            End If
            If txtRVFebrero.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el monto del mes de Febrero en la configuración del Ritmo de Ventas", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                TabControl1.SelectedIndex = 17
                txtRVFebrero.Focus()
                Return False
            End If
            If txtRVMarzo.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el monto del mes de Marzo en la configuración del Ritmo de Ventas", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                TabControl1.SelectedIndex = 17
                txtRVMarzo.Focus()
                Return False
            End If
            If txtRVAbril.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el monto del mes de Abril en la configuración del Ritmo de Ventas", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                TabControl1.SelectedIndex = 17
                txtRVAbril.Focus()
                Return False
            End If
            If txtRVMayo.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el monto del mes de Mayo en la configuración del Ritmo de Ventas", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                TabControl1.SelectedIndex = 17
                txtRVMayo.Focus()
                Return False
            End If
            If txtRVJunio.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el monto del mes de Junio en la configuración del Ritmo de Ventas", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                TabControl1.SelectedIndex = 17
                txtRVJunio.Focus()
                Return False
            End If
            If txtRVJulio.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el monto del mes de Julio en la configuración del Ritmo de Ventas", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                TabControl1.SelectedIndex = 17
                txtRVJulio.Focus()
                Return False
            End If
            If txtRVAgosto.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el monto del mes de Agosto en la configuración del Ritmo de Ventas", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                TabControl1.SelectedIndex = 17
                txtRVAgosto.Focus()
                Return False
            End If
            If txtRVSeptiembre.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el monto del mes de Septiembre en la configuración del Ritmo de Ventas", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                TabControl1.SelectedIndex = 17
                txtRVSeptiembre.Focus()
                Return False
            End If
            If txtRVOctubre.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el monto del mes de Octubre en la configuración del Ritmo de Ventas", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                TabControl1.SelectedIndex = 17
                txtRVOctubre.Focus()
                Return False
            End If
            If txtRVNoviembre.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el monto del mes de Noviembre en la configuración del Ritmo de Ventas", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                TabControl1.SelectedIndex = 17
                txtRVNoviembre.Focus()
                Return False
            End If
            If txtRVDiciembre.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el monto del mes de Diciembre en la configuración del Ritmo de Ventas", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                TabControl1.SelectedIndex = 17
                txtRVDiciembre.Focus()
                Return False
            End If
            ' Every month has some non-blank text.
            Return True
        Catch loError As Exception
            Throw New Exception("Error al tratar de validar los datos de ventas.", loError)
        End Try
    End Function


#Region "Estaciones de Radio "


#End Region
    ''' <summary>
    ''' Walks the rows of ldtCatalagoGastos but reads each value from the grid grdCatalagoGastos.
    ''' This relies on the grid showing at least as many rows as the table, in the same order.
    ''' </summary>
    Private Function ValidaCatalagoGastos() As Boolean
        Dim lintCont As Integer

        Try

            lintCont = 0
            'recorre todos los datos del datatable
            For lintCont = 0 To ldtCatalagoGastos.Rows.Count - 1

                ' Column 1 must hold a value: DBNull and text that is blank after trimming both
                ' raise message 265 and stop the check.
                If IsDBNull(grdCatalagoGastos(lintCont, 1)) Then
                    mostrarMensaje(265)
                    Return False
                ElseIf grdCatalagoGastos(lintCont, 1).ToString.Trim.Length = 0 Then
                    mostrarMensaje(265)
                    Return False
                End If
            Next

            ' True when every row has column 1 filled, and also when the table is empty.
            Return True
        Catch loEx As Exception
            ' The wrapped message is the same as the one in ValidaConfiguracionGastos, so the text
            ' alone does not tell which grid failed; the inner exception does.
            Throw New Exception("Error al tratar de validar el grid de Gastos", loEx)
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as ValidaCatalagoGastos, using column 5 of grdConfiguracionGastos and taking
    ''' the row count from configuracionGastosDT.
    ''' </summary>
    Private Function ValidaConfiguracionGastos() As Boolean
        Dim lintCont As Integer

        Try

            lintCont = 0
            'recorre todos los datos del datatable
            For lintCont = 0 To ConfiguracionGeneralDS.configuracionGastosDT.Rows.Count - 1

                ' A null or blank column 5 shows the same message code, 265, as the catalog grid.
                If IsDBNull(grdConfiguracionGastos(lintCont, 5)) Then
                    mostrarMensaje(265)
                    Return False
                ElseIf grdConfiguracionGastos(lintCont, 5).ToString.Trim.Length = 0 Then
                    mostrarMensaje(265)
                    Return False
                End If
            Next

            ' True when every row passes, and also when the table is empty.
            Return True
        Catch loEx As Exception
            Throw New Exception("Error al tratar de validar el grid de Gastos", loEx)
        End Try
    End Function
#End Region

End Class
