' Loads an existing product into the catalog form, either from any of its related codes
' (traeDatos) or, once the user confirms message 202, as the base product (traeDatosBase). Both
' read the product through lclsProductos, fill every control and keep a copy of each loaded value
' in the control's Tag. Both then rebuild the form-level extra-codes and supplier-codes tables and
' snapshot them into the Temp copies. On success both return True and leave
' lComponentesInicializados False; on any exception they rethrow it wrapped, keeping the original
' as the inner exception.
Imports ProyectoBase
Imports ModuloInventarios
Imports ModuloCatalogos
Partial Public Class catFrmABCdeProductos
    Inherits cnfFrmBaseCatalogos

    ''' <summary>
    ''' Finds the product that owns codigoRelacionado, then loads it. Returns False when the code
    ''' has no match or fillData fails, because lResultado keeps its default of False in both cases.
    ''' </summary>
    Private Function traeDatos(ByVal codigoRelacionado As String) As Boolean
        Dim lResultado As Boolean
        Try
            Dim lclsProveedores As New Proveedores(lcnConexion)
            Dim ldtExistencias As New ModuloInventarios.InventariosDS.ExistenciasDTDataTable
            ' The inventory period code is the server's current year as text, taken from
            ' FechaActual, which is read through the open connection.
            Dim lcodigoGestionActual As String = lclsProductos.FechaActual(lcnConexion, ClaseBase.uTipoFecha.FechaHora).Year.ToString

            Dim ldtProveedoresCodigos As New ProductosDS.ProveedoresCodigosDTDataTable
            Dim ldtCodigosRelacionados As New ProductosDS.ProductosCodigosDTDataTable
            ' Any of a product's codes can be given here; only the first matching row is used to
            ' find the owning codigoProducto.
            lclsProductos.FillDataProductosCodigos(codigoRelacionado, ldtCodigosRelacionados)
            If ldtCodigosRelacionados.Rows.Count > 0 Then
                If lclsProductos.fillData(ldtCodigosRelacionados.Item(0).codigoProducto) Then
                    With lclsProductos

                        ' Row 0 of the product's code table supplies the main barcode. Rows from
                        ' index 1 go to the extra-codes grid further down.
                        txtCodigoBarras.Value = .prProductosCodigosDT(0).codigoRelacionado
                        ' Each Tag gets a copy of the value just shown, taken after the control
                        ' has applied its own display.
                        txtCodigoBarras.Tag = txtCodigoBarras.Text

                        ' The IVA checkbox has to be set before the base prices are worked out,
                        ' because both divisions below read chkGravaIVA.Checked.
                        chkGravaIVA.Checked = .prUnRegistro(Productos.campo.gravaIVA)
                        chkGravaIVA.Tag = chkGravaIVA.Checked

                        ' Only estado "A" marks the product active; any other value leaves the box
                        ' unchecked.
                        If .prUnRegistro(Productos.campo.estado) = "A" Then
                            chkActivo.Checked = True
                        Else
                            chkActivo.Checked = False
                        End If
                        chkActivo.Tag = chkActivo.Checked
                        chkActivo.Enabled = True

                        txtDescripcion.Value = .prUnRegistro(Productos.campo.producto)
                        txtDescripcion.Tag = txtDescripcion.Text

                        cboDepartamento.SelectedValue = .prUnRegistro(Productos.campo.codigoDepartamento)
                        cboDepartamento.Tag = cboDepartamento.Text

                        cboLaboratorio.SelectedValue = .prUnRegistro(Productos.campo.codigoLaboratorio)
                        cboLaboratorio.Tag = cboLaboratorio.Text

                        ' txtCosto must hold the cost before either Margen call, since both take
                        ' their cost from this control.
                        txtCosto.Value = .prUnRegistro(Productos.campo.costoActual)
                        txtCosto.Tag = txtCosto.Text

                        ' Removes IVA from the stored price before the margin is taken. With IVA
                        ' checked and a 16 rate, precio1 116 gives 116 / (1 + 16/100) = 100. With
                        ' IVA unchecked the divisor is 1 and the price is used as stored.
                        Dim lprecioBase As Double = .prUnRegistro(Productos.campo.precio1) / (1 + (IIf(chkGravaIVA.Checked = True, lClsConfiguracionGeneral.prTasaIVASucursal, 0)) / 100)

                        txtMargenPrecioUno.Value = .Margen(txtCosto.Value, lprecioBase)
                        txtMargenPrecioUno.Tag = txtMargenPrecioUno.Text

                        ' The second margin uses the same IVA rule, applied to precioNController.
                        lprecioBase = .prUnRegistro(Productos.campo.precioNController) / (1 + (IIf(chkGravaIVA.Checked = True, lClsConfiguracionGeneral.prTasaIVASucursal, 0)) / 100)

                        txtMargenPrecioDos.Value = .Margen(txtCosto.Value, lprecioBase)
                        txtMargenPrecioDos.Tag = txtMargenPrecioDos.Text

                        txtPrecioMaximoPublico.Value = .prUnRegistro(Productos.campo.precioMaximoPublico)
                        txtPrecioMaximoPublico.Tag = txtPrecioMaximoPublico.Text

                        txtPrecioUno.Value = .prUnRegistro(Productos.campo.precio1)
                        txtPrecioUno.Tag = txtPrecioUno.Text

                        txtPrecioDos.Value = .prUnRegistro(Productos.campo.precioNController)
                        txtPrecioDos.Tag = txtPrecioDos.Text

                        ' A zero maximum public price would divide by zero, so the discount is
                        ' shown as 0. Otherwise the discount is the percent below the maximum:
                        ' price 90 against maximum 100 gives (1 - 0.9) * 100 = 10.
                        If txtPrecioMaximoPublico.Value = 0 Then
                            txtDescuento1.Value = 0
                            txtDescuento1.Tag = txtDescuento1.Text
                        Else
                            ' This reads txtPrecioUno after it was set above, so moving the price
                            ' assignments below this line would use stale values.
                            txtDescuento1.Value = (1 - (txtPrecioUno.Value / txtPrecioMaximoPublico.Value)) * 100
                            txtDescuento1.Tag = txtDescuento1.Text
                        End If

                        If txtPrecioMaximoPublico.Value = 0 Then
                            txtDescuento2.Value = 0
                            txtDescuento2.Tag = txtDescuento2.Text
                        Else
                            txtDescuento2.Value = (1 - (txtPrecioDos.Value / txtPrecioMaximoPublico.Value)) * 100
                            txtDescuento2.Tag = txtDescuento2.Text
                        End If

                        chkSeguimiento.Checked = .prUnRegistro(Productos.campo.seguimiento)
                        chkSeguimiento.Tag = chkSeguimiento.Checked

                        chkCaducidad.Checked = .prUnRegistro(Productos.campo.caducidad)
                        chkCaducidad.Tag = chkCaducidad.Checked

                        cboMensajes.SelectedValue = .prUnRegistro(Productos.campo.codigoMensaje)
                        cboMensajes.Tag = cboMensajes.Text

                        ' The Select Case has no Case Else. For any other type code the radio
                        ' buttons and their Tags keep whatever they held before.
                        Select Case .prUnRegistro(Productos.campo.tipoProducto).ToString
                            Case "U" 'Unidades
                                rdbUnidad.Checked = True
                                rdbUnidad.Tag = True
                                rdbGranel.Tag = False
                                rdbServicio.Tag = False
                            Case "G" 'Granel
                                rdbGranel.Checked = True
                                rdbUnidad.Tag = False
                                rdbGranel.Tag = True
                                rdbServicio.Tag = False
                            Case "S" 'Servicio
                                rdbServicio.Checked = True
                                rdbUnidad.Tag = False
                                rdbGranel.Tag = False
                                rdbServicio.Tag = True
                        End Select

                        ' Asks for stock of this product at the configured branch for the
                        ' current-year period. Only the first returned row is read. When the query
                        ' reports failure, stock is shown as 0 and the average cost as "0.00".
                        If lclsInventarios.traerExistencias(.prUnRegistro(Productos.campo.codigoProducto), lClsConfiguracionGeneral.prCodigoSucursal, lcodigoGestionActual, ldtExistencias, 1) Then
                            txtExistencia.Value = ldtExistencias.Item(0).existenciaActual
                            lblCostoPromedio.Text = Format(ldtExistencias.Item(0).costoPromedio, "###,##0.#0")
                        Else
                            txtExistencia.Value = 0
                            lblCostoPromedio.Text = "0.00"
                        End If
                        txtExistencia.Tag = txtExistencia.Text
                        ' Stock is display-only on this form.
                        txtExistencia.Enabled = False

                        ' Cleared first so rows from a previously loaded product do not stay in
                        ' the grid.
                        ldtProductosCodigos.Clear()

                        If .prProductosCodigosDT.Rows.Count > 1 Then
                            ' Starts at index 1 because row 0 is the barcode shown above. A
                            ' product with three codes puts rows 1 and 2 in the grid; a product
                            ' with one code leaves the grid empty.
                            For i As Integer = 1 To .prProductosCodigosDT.Rows.Count - 1
                                ldtProductosCodigos.ImportRow(.prProductosCodigosDT.Item(i))
                            Next
                            ' Marks the imported rows as unchanged, so the table starts this load
                            ' with no pending edits.
                            ldtProductosCodigos.AcceptChanges()
                        End If

                        ldtProductosProveedoresCodigos.Clear()
                        .FillDataProveedoresCodigos(.prUnRegistro(Productos.campo.codigoProducto), ldtProveedoresCodigos)
                        Dim lproveedor As String
                        For i As Integer = 0 To ldtProveedoresCodigos.Rows.Count - 1

                            With ldtProveedoresCodigos.Item(i)

                                ' Looks up each supplier to show its business name. If the lookup
                                ' fails, the row is still added with an empty name.
                                If lclsProveedores.FillData(.codigoProveedor) Then
                                    lproveedor = lclsProveedores.prUnRegistro(ModuloCatalogos.Proveedores.campo.razonSocial)
                                Else
                                    lproveedor = ""
                                End If

                                ldtProductosProveedoresCodigos.AddProveedoresCodigosGridDTRow(.codigoProducto, .codigoProveedor, lproveedor, .codigoProductoProveedor)

                            End With

                        Next

                        ldtProductosProveedoresCodigos.AcceptChanges()

                        ' DataTable.Copy makes independent copies of structure and rows, so later
                        ' edits to the grid tables do not reach these Temp snapshots.
                        ldtProductosProveedoresCodigosTemp = ldtProductosProveedoresCodigos.Copy
                        ldtProductosCodigosTemp = ldtProductosCodigos.Copy
                        lResultado = True
                    End With
                End If
            Else
                lResultado = False
            End If
            ' After a successful load this flag becomes False. It becomes True when nothing was
            ' loaded.
            lComponentesInicializados = Not lResultado
            Return lResultado
        Catch ex As Exception
            ' Any failure above, including one from the data classes, leaves this method as this
            ' wrapped exception.
            Throw New Exception("Error al tratar de traer los datos del detalle de productos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Trae los datos solo del producto base.
    ''' </summary>
    Private Function traeDatosBase(ByVal codigoRelacionado As String) As Boolean
        ' Unlike traeDatos, the product is found directly through its related-code field, and
        ' loading continues only after the user accepts message 202.
        Dim lResultado As Boolean
        Try
            Dim lclsProveedores As New Proveedores(lcnConexion)
            Dim ldtExistencias As New ModuloInventarios.InventariosDS.ExistenciasDTDataTable
            Dim lResult As DialogResult
            Dim lcodigoGestionActual As String = lclsProductos.FechaActual(lcnConexion, ClaseBase.uTipoFecha.FechaHora).Year.ToString
            Dim ldtProveedoresCodigos As New ProductosDS.ProveedoresCodigosDTDataTable
            ' If no product matches, the method returns False without showing the message.
            If lclsProductos.fillData(codigoRelacionado, Productos.campoRelacionado.codigoRelacionado) Then
                lResult = mostrarMensaje(202)
                ' Any answer other than OK clears the product object through limpiarDatos and
                ' returns False, since lResultado is never set.
                If lResult = Windows.Forms.DialogResult.OK Then 'Muestra el mensaje que ya esta cargado el producto base
                    With lclsProductos

                        ' Set only on this path, once the user has accepted loading the base
                        ' product.
                        lCargado = True
                        txtCodigoBarras.Value = .prProductosCodigosDT(0).codigoRelacionado
                        txtCodigoBarras.Tag = txtCodigoBarras.Text

                        chkGravaIVA.Checked = .prUnRegistro(Productos.campo.gravaIVA)
                        chkGravaIVA.Tag = chkGravaIVA.Checked

                        If .prUnRegistro(Productos.campo.estado) = "A" Then
                            chkActivo.Checked = True
                        Else
                            chkActivo.Checked = False
                        End If
                        chkActivo.Tag = chkActivo.Checked
                        chkActivo.Enabled = True

                        txtDescripcion.Value = .prUnRegistro(Productos.campo.producto)
                        txtDescripcion.Tag = txtDescripcion.Text

                        cboDepartamento.SelectedValue = .prUnRegistro(Productos.campo.codigoDepartamento)
                        cboDepartamento.Tag = cboDepartamento.Text

                        txtCosto.Value = .prUnRegistro(Productos.campo.costoActual)
                        txtCosto.Tag = txtCosto.Text

                        ' Same IVA stripping as in traeDatos: with IVA checked, the stored price
                        ' is divided by 1 plus the branch rate over 100.
                        Dim lprecioBase As Double = .prUnRegistro(Productos.campo.precio1) / (1 + (IIf(chkGravaIVA.Checked = True, lClsConfiguracionGeneral.prTasaIVASucursal, 0)) / 100)

                        txtMargenPrecioUno.Value = .Margen(txtCosto.Value, lprecioBase)
                        txtMargenPrecioUno.Tag = txtMargenPrecioUno.Text

                        lprecioBase = .prUnRegistro(Productos.campo.precioNController) / (1 + (IIf(chkGravaIVA.Checked = True, lClsConfiguracionGeneral.prTasaIVASucursal, 0)) / 100)

                        txtMargenPrecioDos.Value = .Margen(txtCosto.Value, lprecioBase)
                        txtMargenPrecioDos.Tag = txtMargenPrecioDos.Text

                        txtPrecioMaximoPublico.Value = .prUnRegistro(Productos.campo.precioMaximoPublico)
                        txtPrecioMaximoPublico.Tag = txtPrecioMaximoPublico.Text

                        txtPrecioUno.Value = .prUnRegistro(Productos.campo.precio1)
                        txtPrecioUno.Tag = txtPrecioUno.Text

                        txtPrecioDos.Value = .prUnRegistro(Productos.campo.precioNController)
                        txtPrecioDos.Tag = txtPrecioDos.Text

                        ' A zero maximum public price gives a discount of 0 here too, which avoids
                        ' dividing by zero.
                        If txtPrecioMaximoPublico.Value = 0 Then
                            txtDescuento1.Value = 0
                            txtDescuento1.Tag = txtDescuento1.Text
                        Else
                            txtDescuento1.Value = (1 - (txtPrecioUno.Value / txtPrecioMaximoPublico.Value)) * 100
                            txtDescuento1.Tag = txtDescuento1.Text
                        End If

                        If txtPrecioMaximoPublico.Value = 0 Then
                            txtDescuento2.Value = 0
                            txtDescuento2.Tag = txtDescuento2.Text
                        Else
                            txtDescuento2.Value = (1 - (txtPrecioDos.Value / txtPrecioMaximoPublico.Value)) * 100
                            txtDescuento2.Tag = txtDescuento2.Text
                        End If

                        chkSeguimiento.Checked = .prUnRegistro(Productos.campo.seguimiento)
                        chkSeguimiento.Tag = chkSeguimiento.Checked

                        cboMensajes.SelectedValue = .prUnRegistro(Productos.campo.codigoMensaje)
                        cboMensajes.Tag = cboMensajes.Text

                        cboLaboratorio.SelectedValue = .prUnRegistro(Productos.campo.codigoLaboratorio)
                        cboLaboratorio.Tag = cboLaboratorio.Text

                        chkCaducidad.Checked = .prUnRegistro(Productos.campo.caducidad)
                        chkCaducidad.Tag = chkCaducidad.Checked

                        ' Type codes other than U, G and S leave the radio buttons and their Tags
                        ' unchanged.
                        Select Case .prUnRegistro(Productos.campo.tipoProducto).ToString
                            Case "U" 'Unidades
                                rdbUnidad.Checked = True
                                rdbUnidad.Tag = True
                                rdbGranel.Tag = False
                                rdbServicio.Tag = False
                            Case "G" 'Granel
                                rdbGranel.Checked = True
                                rdbUnidad.Tag = False
                                rdbGranel.Tag = True
                                rdbServicio.Tag = False
                            Case "S" 'Servicio
                                rdbServicio.Checked = True
                                rdbUnidad.Tag = False
                                rdbGranel.Tag = False
                                rdbServicio.Tag = True
                        End Select

                        ' Stock is not queried on this path. It is shown as 0, and
                        ' lblCostoPromedio keeps its current text.
                        txtExistencia.Value = 0
                        txtExistencia.Tag = txtExistencia.Text
                        txtExistencia.Enabled = False

                        ' The extra codes are rebuilt from index 1, as in traeDatos, after
                        ' clearing the rows of any earlier product.
                        ldtProductosCodigos.Clear()
                        If .prProductosCodigosDT.Rows.Count > 1 Then
                            For i As Integer = 1 To .prProductosCodigosDT.Rows.Count - 1
                                ldtProductosCodigos.ImportRow(.prProductosCodigosDT.Item(i))
                            Next
                            ldtProductosCodigos.AcceptChanges()
                        End If

                        ldtProductosProveedoresCodigos.Clear()
                        ' Supplier codes are read for the resolved codigoProducto, not for the
                        ' code that was passed in.
                        .FillDataProveedoresCodigos(.prUnRegistro(Productos.campo.codigoProducto), ldtProveedoresCodigos)
                        Dim lproveedor As String
                        For i As Integer = 0 To ldtProveedoresCodigos.Rows.Count - 1

                            With ldtProveedoresCodigos.Item(i)

                                If lclsProveedores.FillData(.codigoProveedor) Then
                                    lproveedor = lclsProveedores.prUnRegistro(Proveedores.campo.razonSocial)
                                Else
                                    lproveedor = ""
                                End If

                                ldtProductosProveedoresCodigos.AddProveedoresCodigosGridDTRow(.codigoProducto, .codigoProveedor, lproveedor, .codigoProductoProveedor)

                            End With

                        Next

                        ' Accepting changes before the Copy calls means the Temp snapshots also
                        ' hold rows with no pending changes.
                        ldtProductosProveedoresCodigos.AcceptChanges()

                        ldtProductosProveedoresCodigosTemp = ldtProductosProveedoresCodigos.Copy
                        ldtProductosCodigosTemp = ldtProductosCodigos.Copy
                        lResultado = True
                    End With
                Else
                    lclsProductos.limpiarDatos()
                End If
            Else
                lResultado = False
            End If
            ' The flag is set on every path that returns, including when the user declines the
            ' message.
            lComponentesInicializados = Not lResultado
            Return lResultado
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del detalle de productos", ex)
        End Try
    End Function

End Class
