-- Lo que un primer arranque necesita y no puede hacer por sí mismo.
-- Se puede volver a cargar: cada alta se salta lo que ya existe.
USE BDBelvoVio;

-- -------------------------------------------------------------------------------------------
-- Modelo de seguridad: lo mismo que guarda el rastreo de información (segFrmRastreoInformacion)
-- con los formularios que le da mdiFrmMenu.agregarFormulariosRastreo. El rastreo se abre desde
-- el menú, que se arma con estos renglones; sin ellos no habría menú desde el cual abrirlo.
-- -------------------------------------------------------------------------------------------
DELIMITER //
-- Un addForm del rastreo: aplicación, módulo, función con su renglón del menú y sus operaciones
CREATE OR REPLACE PROCEDURE semillaForma(pAplicacion VARCHAR(100), pModulo VARCHAR(100), pFuncion VARCHAR(100),
                                         pForma VARCHAR(100), pMenu VARCHAR(100), pNivel TINYINT, pIDMenu INT,
                                         pMenuPadre INT, pEsMenuPadre TINYINT, pOperaciones VARCHAR(500))
BEGIN
    DECLARE vOperaciones VARCHAR(500) DEFAULT pOperaciones;
    CALL upIAplicaciones(0, pAplicacion, @semApl);
    CALL upIModulos(@semApl, 0, pModulo, @semMod);
    CALL upIFunciones(@semApl, @semMod, 0, pFuncion, pForma, pMenu, pNivel, pIDMenu, pMenuPadre, pEsMenuPadre, 0, 1, @semFun);
    WHILE vOperaciones <> '' DO
        CALL upIOperaciones(0, SUBSTRING_INDEX(vOperaciones, ',', 1), @semOpe);
        CALL upPAsignarFuncionOperacion(0, @semApl, @semMod, @semFun, @semOpe, 0, @semFo);
        SET vOperaciones = IF(LOCATE(',', vOperaciones) > 0, SUBSTRING(vOperaciones, LOCATE(',', vOperaciones) + 1), '');
    END WHILE;
END //
DELIMITER ;

-- Caja
CALL semillaForma('Principal', 'Caja', '', '', 'Caja', 1, 1, 0, 1, '');
CALL semillaForma('Principal', 'Caja', 'Ventas', 'cajFrmCapturaVentas', 'Ventas', 2, 2, 1, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Caja', 'Devoluciones', 'cajFrmCapturaDevoluciones', 'Devoluciones', 2, 3, 1, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Caja', 'Reporte de Ventas', 'cajFrmRptVentas', 'Reporte de Ventas', 2, 4, 1, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Caja', 'Resumen Diario', 'cajFrmResumenDiario', 'Resumen Diario', 2, 5, 1, 0, 'Ejecutar_Acceso');
-- Inventarios
CALL semillaForma('Principal', 'Inventarios', '', '', 'Inventarios', 1, 20, 0, 1, '');
CALL semillaForma('Principal', 'Inventarios', 'Inventario Individual', 'invFrmInventarioIndividual', 'Inventario Individual', 2, 21, 20, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Inventarios', 'Toma de Inventario', 'invFrmTomaInventario', 'Toma de Inventario', 2, 22, 20, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Inventarios', 'Ajustes', 'invFrmAjustes', 'Ajustes', 2, 23, 20, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Inventarios', 'Reporte de Movimientos', 'invFrmRptInventarios', 'Reporte de Movimientos', 2, 24, 20, 0, 'Ejecutar_Acceso');
-- Compras
CALL semillaForma('Principal', 'Compras', '', '', 'Compras', 1, 40, 0, 1, '');
CALL semillaForma('Principal', 'Compras', 'Pedido', 'comFrmPedidoSugerido', 'Pedido', 2, 41, 40, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Compras', 'Compras', 'comFrmCompras', 'Compras', 2, 42, 40, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Compras', 'Devoluciones', 'comFrmComprasDevoluciones', 'Devoluciones', 2, 43, 40, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Compras', 'Reporte', 'comFrmRptCompras', 'Reporte', 2, 44, 40, 0, 'Ejecutar_Acceso');
-- Catálogos
CALL semillaForma('Principal', 'Catálogos', '', '', 'Catálogos', 1, 60, 0, 1, '');
CALL semillaForma('Principal', 'Catálogos', 'Productos', 'catFrmABCdeProductos', 'Productos', 2, 61, 60, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Catálogos', 'Clientes', 'catFrmABCdeClientes', 'Clientes', 2, 62, 60, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Catálogos', 'Proveedores', 'catFrmABCdeProveedores', 'Proveedores', 2, 63, 60, 0, 'Ejecutar_Acceso');
-- Configuraciones
CALL semillaForma('Principal', 'Configuraciones', '', '', 'Configuraciones', 1, 80, 0, 1, '');
CALL semillaForma('Principal', 'Configuraciones', 'Usuarios y Roles', 'segFrmUsuarios', 'Usuarios y Roles', 2, 81, 80, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Configuraciones', 'Cambio de Contraseña', 'segFrmCambioContraseña', 'Cambio de Contraseña', 2, 82, 80, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Configuraciones', 'Configuraciones', 'cnfFrmConfiguracionGeneral', 'Configuraciones', 2, 83, 80, 0, 'Ejecutar_Acceso');
-- Opciones generales
CALL semillaForma('Principal', 'Opciones Generales', '', '', 'Opciones Generales', 1, 100, 0, 1, '');
CALL semillaForma('Principal', 'Opciones Generales', 'Recarga TAE', 'cajFrmVentasTiempoAire', 'Recarga TAE', 2, 101, 100, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Opciones Generales', 'Pago de Servicios', 'cajFrmPagoServicios', 'Pago de Servicios', 2, 102, 100, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Opciones Generales', 'Ingresos Caja', 'cajFrmIngresosCaja', 'Ingresos Caja', 2, 103, 100, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Opciones Generales', 'Retiros Caja', 'cajFrmRetirosCaja', 'Retiros Caja', 2, 104, 100, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Opciones Generales', 'Venta Pendiente', 'cajFrmCapturaVentas', 'Venta Pendiente', 2, 105, 100, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Opciones Generales', 'Consulta de movimientos', 'invFrmConsultaMovimientos', 'Consulta de movimientos', 2, 106, 100, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Opciones Generales', 'Saldo por Cobrar', 'cajFrmConsultaSaldoClientes', 'Saldo por Cobrar', 2, 107, 100, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Opciones Generales', 'Saldo por Pagar', 'comFrmConsultaSaldosProveedores', 'Saldo por Pagar', 2, 108, 100, 0, 'Ejecutar_Acceso');
CALL semillaForma('Principal', 'Opciones Generales', 'Vademecum', 'catFrmConsultaVademecum', 'Vademecum', 2, 109, 100, 0, 'Ejecutar_Acceso');
-- Seguridad (segFrmRastreoInformacion.RastreoSeguridad("Principal", 500))
CALL semillaForma('Principal', 'Seguridad', '', '', 'Seguridad', 1, 500, 0, 1, '');
CALL semillaForma('Principal', 'Seguridad', 'Rastreo de información de seguridad', 'segFrmRastreoInformacion', 'Rastreo de Información', 2, 501, 500, 0, 'Ejecutar_Rastreo');
CALL semillaForma('Principal', 'Seguridad', 'Catalógo de funciones', 'segFrmCatalgoFunciones', 'Catalogo de Funciones', 2, 502, 500, 0, 'Nuevo,Buscar,Consultar,Guardar');
CALL semillaForma('Principal', 'Seguridad', 'Catálogo de usuarios / roles', 'segFrmCatalogoUsuariosRoles', 'Catalogo de Usuarios/Roles', 2, 503, 500, 0, 'Nuevo,Buscar,Consultar,Guardar');
CALL semillaForma('Principal', 'Seguridad', 'Asignación de usuarios y roles', 'segFrmAsignaUsuarioRol', 'Asignación de Usuario/Rol', 2, 504, 500, 0, 'Nuevo,Buscar,Consultar,Guardar');
CALL semillaForma('Principal', 'Seguridad', 'Asignación de derechos', 'segFrmAsignaDerechos', 'Asignación de Derechos', 2, 505, 500, 0, 'Nuevo,Buscar,Consultar,Guardar');
CALL semillaForma('Principal', 'Seguridad', 'Cambio de contraseña', 'segFrmCambioContraseña', 'Cambio de Contraseña', 2, 506, 500, 0, 'Guardar');
CALL semillaForma('Principal', 'Seguridad', 'Configuración de conexión a la base de datos', 'segFrmConfiguracionConexionBD', 'Cambio de Conexión', 2, 507, 500, 0, 'Guardar');

DROP PROCEDURE semillaForma;

-- -------------------------------------------------------------------------------------------
-- El usuario 1, Administrador, y los roles que esperan las pantallas. El código toma al usuario 1
-- por el administrador (SegFrmAccesoSistema, cnfFrmBaseCatalogos, los listados que lo dejan fuera)
-- y cnfFrmBase al rol 2 por el de administradores y al 3 por el de operadores; el usuario 1 no
-- necesita ser del rol 2, porque esas pantallas no buscan sus roles. Los campos van cifrados por
-- DataCripto con la llave de datos, como los guarda UsuariosRoles: clave, login, contraseña,
-- nombre, rol ("F" el usuario, "T" los roles), expiraciones "F" y 19000101, estatus "T"; en
-- hexadecimal, bytes de la página 1252 (latin1 de MariaDB). La contraseña del Administrador es
-- la primera que le da UsuarioLogueado.ChecaUsuarioAdministrador, que lo vuelve a crear (con
-- todos los derechos) si la tabla de usuarios ya no lo tiene.
-- -------------------------------------------------------------------------------------------
INSERT IGNORE INTO segUsuariosRoles (IDUsuario, LogIn, Password, NombUsuario, Rol, ExpiraPassword, FechaExpiracionPassword,
                                     ExpiraVigencia, FechaVigencia, Estatus, Id, Foto, HuellaDactilar, ImagenHuella)
VALUES (CONVERT(_latin1 X'A58F929681' USING utf8mb4),
        CONVERT(_latin1 X'B5D3DFDFCFDFD4E8E1D3DAD0E881948F9296819681948F9296819681948F9296819681948F9296819681948F929681968194' USING utf8mb4),
        CONVERT(_latin1 X'B0DFD3E9D4EDD0E6D3D1D7C5E3CAE2AD9296819681948F9296819681948F9296819681948F9296819681948F929681968194' USING utf8mb4),
        CONVERT(_latin1 X'B5D3DFDFCFDFD4E8E1D3DAD0E881948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F' USING utf8mb4),
        CONVERT(_latin1 X'BA' USING utf8mb4), CONVERT(_latin1 X'BA' USING utf8mb4),
        CONVERT(_latin1 X'A5A8A2A691A791A5' USING utf8mb4), CONVERT(_latin1 X'BA' USING utf8mb4),
        CONVERT(_latin1 X'A5A8A2A691A791A5' USING utf8mb4), CONVERT(_latin1 X'C8' USING utf8mb4), 1, X'', X'', X''),
       (CONVERT(_latin1 X'A68F929681' USING utf8mb4),
        CONVERT(_latin1 X'B5D3DFDFCFDFD4E8E1D3DAD0E8C6E78F9296819681948F9296819681948F9296819681948F9296819681948F929681968194' USING utf8mb4),
        CONVERT(_latin1 X'948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F929681968194' USING utf8mb4),
        CONVERT(_latin1 X'B5D3DFDFCFDFD4E8E1D3DAD0E8C6E78F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F' USING utf8mb4),
        CONVERT(_latin1 X'C8' USING utf8mb4), CONVERT(_latin1 X'BA' USING utf8mb4),
        CONVERT(_latin1 X'A5A8A2A691A791A5' USING utf8mb4), CONVERT(_latin1 X'BA' USING utf8mb4),
        CONVERT(_latin1 X'A5A8A2A691A791A5' USING utf8mb4), CONVERT(_latin1 X'C8' USING utf8mb4), 2, NULL, NULL, NULL),
       (CONVERT(_latin1 X'A78F929681' USING utf8mb4),
        CONVERT(_latin1 X'C3DFD7E8C2DAD0E6D4E596819681948F9296819681948F9296819681948F9296819681948F9296819681948F929681968194' USING utf8mb4),
        CONVERT(_latin1 X'948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F929681968194' USING utf8mb4),
        CONVERT(_latin1 X'C3DFD7E8C2DAD0E6D4E596819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F9296819681948F' USING utf8mb4),
        CONVERT(_latin1 X'C8' USING utf8mb4), CONVERT(_latin1 X'BA' USING utf8mb4),
        CONVERT(_latin1 X'A5A8A2A691A791A5' USING utf8mb4), CONVERT(_latin1 X'BA' USING utf8mb4),
        CONVERT(_latin1 X'A5A8A2A691A791A5' USING utf8mb4), CONVERT(_latin1 X'C8' USING utf8mb4), 3, NULL, NULL, NULL);

-- El Administrador y el rol de administradores: todo, como GuardaDerechosAdministrador. Operadores: la caja (sin el resumen diario), las opciones generales de
-- venta y caja (sin los saldos por cobrar y por pagar) y el cambio de su contraseña; el resumen
-- diario y los saldos de clientes los abren según la configuración (usuario operativo).
INSERT IGNORE INTO segDerechos (IDUsuario, IDAplicacion, IDModulo, IDFuncion, IDOperacion, IDCampo, Derecho)
SELECT u.IDUsuario, o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion, o.IDCampo, 1
  FROM segFuncionesOperaciones o
  JOIN segUsuariosRoles u ON u.IDUsuario IN (CONVERT(_latin1 X'A58F929681' USING utf8mb4), CONVERT(_latin1 X'A68F929681' USING utf8mb4));
INSERT IGNORE INTO segDerechos (IDUsuario, IDAplicacion, IDModulo, IDFuncion, IDOperacion, IDCampo, Derecho)
SELECT CONVERT(_latin1 X'A78F929681' USING utf8mb4), o.IDAplicacion, o.IDModulo, o.IDFuncion, o.IDOperacion, o.IDCampo, 1
  FROM segFuncionesOperaciones o
  JOIN segModulosCat m ON m.IDAplicacion = o.IDAplicacion AND m.IDModulo = o.IDModulo
  JOIN segFuncionesCat f ON f.IDAplicacion = o.IDAplicacion AND f.IDModulo = o.IDModulo AND f.IDFuncion = o.IDFuncion
 WHERE (m.NombModulo = 'Caja' AND f.NombFuncion <> 'Resumen Diario')
    OR (m.NombModulo = 'Opciones Generales' AND f.NombFuncion NOT IN ('Saldo por Cobrar', 'Saldo por Pagar'))
    OR (m.NombModulo = 'Configuraciones' AND f.NombFuncion = 'Cambio de Contraseña');

-- -------------------------------------------------------------------------------------------
-- Países y estados que ofrece la pantalla de configuración (sin pantalla para darlos de alta)
-- -------------------------------------------------------------------------------------------
INSERT IGNORE INTO catPaisesCat (codigoPais, nombrePais) VALUES (484, 'México');
INSERT IGNORE INTO catEstadosCat (codigoPais, codigoEstado, nombreEstado) VALUES
    (484, 1, 'Aguascalientes'), (484, 2, 'Baja California'), (484, 3, 'Baja California Sur'), (484, 4, 'Campeche'),
    (484, 5, 'Coahuila'), (484, 6, 'Colima'), (484, 7, 'Chiapas'), (484, 8, 'Chihuahua'), (484, 9, 'Ciudad de México'),
    (484, 10, 'Durango'), (484, 11, 'Guanajuato'), (484, 12, 'Guerrero'), (484, 13, 'Hidalgo'), (484, 14, 'Jalisco'),
    (484, 15, 'México'), (484, 16, 'Michoacán'), (484, 17, 'Morelos'), (484, 18, 'Nayarit'), (484, 19, 'Nuevo León'),
    (484, 20, 'Oaxaca'), (484, 21, 'Puebla'), (484, 22, 'Querétaro'), (484, 23, 'Quintana Roo'),
    (484, 24, 'San Luis Potosí'), (484, 25, 'Sinaloa'), (484, 26, 'Sonora'), (484, 27, 'Tabasco'), (484, 28, 'Tamaulipas'),
    (484, 29, 'Tlaxcala'), (484, 30, 'Veracruz'), (484, 31, 'Yucatán'), (484, 32, 'Zacatecas');

-- Impresoras de tickets que se pueden elegir; las secuencias son los códigos de control (ESC/POS)
INSERT IGNORE INTO cnfImpresorasCat (codigoImpresora, nombreImpresora, secuenciaAbrirCajon, secuenciaCortarPapel,
                                     secuenciaLetraChica, secuenciaLetraMediana, secuenciaLetraGrande,
                                     secuenciaCodBarrasIni, secuenciaCodBarrasFin) VALUES
    (1, 'Impresora de texto', '', '', '', '', '', '', ''),
    (2, 'Impresora térmica ESC/POS', '27,112,0,25,250', '29,86,66,0', '27,33,1', '27,33,0', '27,33,48', '29,107,4', '0');

-- Formato de los tickets de venta de contado (C) y de crédito (R) que leen la venta, el pago de
-- servicios y las remesas (TicketVentaContado): sin renglón de encabezado (E), detalle (D) y
-- totales (T) no se imprime el ticket (mensaje 43). Un renglón por sección con el campo de la
-- venta que encabeza cada una; lo demás lo arma Ventas.TicketVenta.
INSERT IGNORE INTO cnfImpresionTicketsCnf (tipoTicket, seccion, renglon, etiqueta, formula, columna, saltos) VALUES
    ('C', 'E', 1, 'FOLIO: ', 'folioVenta', 0, 1), ('C', 'D', 1, 'DESCRIPCION', 'descripcion', 0, 1),
    ('C', 'T', 1, 'TOTAL: ', 'subTotal - importeDescuento + importeIVA + importeRedondeo', 0, 1),
    ('R', 'E', 1, 'FOLIO: ', 'folioVenta', 0, 1), ('R', 'D', 1, 'DESCRIPCION', 'descripcion', 0, 1),
    ('R', 'T', 1, 'TOTAL: ', 'subTotal - importeDescuento + importeIVA + importeRedondeo', 0, 1);

-- -------------------------------------------------------------------------------------------
-- Sucursal 1 y su configuración. La pantalla de configuración (cnfFrmConfiguracionGeneral) las
-- crea en el primer arranque cuando puede abrirse; mientras tanto se siembran con los valores
-- de inicio que ella misma fija (nivel 1, varias sesiones, devoluciones a crédito).
-- -------------------------------------------------------------------------------------------
INSERT IGNORE INTO catSucursalesCat (codigoSucursal, nombreSucursal, estatus, codigoPais, nombrePais, expedidoCodigoPais,
                                     expedidoNombrePais)
VALUES (1, 'Sucursal 1', 'A', 484, 'México', 484, 'México');
INSERT IGNORE INTO cnfConfiguracionGeneralCnf (codigoSucursal, nivel, permitirMultiplesSesiones, permitirDevolucionesCredito,
                                               TasaIVA, codigoImpresora, columnasTicket)
VALUES (1, 1, 1, 1, 16, 1, 40);
-- La factura electrónica, sin facturar ('N'): al guardar sin ella la pantalla copia los valores que
-- leyó al abrir, y sin renglón no leyó ninguno
INSERT INTO cnfConfiguracionFacturaElectronicaCnf (tipoFacturacion)
SELECT 'N' FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM cnfConfiguracionFacturaElectronicaCnf);

-- -------------------------------------------------------------------------------------------
-- Foliadores (ConfiguracionesEspeciales.Foliadores; 21 las compras y 29 el pago electrónico de
-- servicios, como los piden Compras y cajFrmPagoServicios). El prefijo es la letra con que
-- mdiFrmMenu.BuscaTicket reconoce el documento: V venta, S servicio electrónico, P pedido,
-- D devolución, L listado de inventario, C ingreso o retiro de caja, A abono de cliente, Z cotización;
-- Proveedores reconoce por su letra la bonificación (B) y la devolución de compra (D) que liga a una nota.
-- -------------------------------------------------------------------------------------------
INSERT IGNORE INTO cnfFoliosCnf (codigoFolio, descripcionFolio, prefijoFolio, consecutivo) VALUES
    (1, 'Inventarios', 'I', 0), (2, 'Ventas', 'V', 0), (3, 'Inventario', 'I', 0), (4, 'Toma de inventario', 'L', 0),
    (5, 'Devoluciones', 'D', 0), (6, 'Cotizaciones', 'Z', 0), (7, 'Pagos de clientes', 'A', 0),
    (8, 'Pagos a proveedores', 'G', 0), (9, 'Pago de servicios', 'S', 0), (10, 'Movimientos de lote', 'T', 0),
    (11, 'Movimientos', 'M', 0), (12, 'Inventario individual', 'M', 0), (13, 'Devoluciones compra', 'D', 0),
    (14, 'Bonificaciones y NC', 'B', 0), (15, 'Ajustes', 'J', 0), (16, 'Movimientos de caja', 'C', 0),
    (17, 'Recargas', 'S', 0), (18, 'Teléfono a facturar', 'F', 0), (19, 'Pedidos', 'P', 0), (21, 'Compras', 'K', 0),
    (29, 'Pago electrónico', 'S', 0);

-- Formas de pago con los números que usan la captura de ventas y de devoluciones: 1 efectivo,
-- 2 y 3 tarjeta, 4 crédito (la cuenta del cliente), 5 tarjeta en la terminal, 6 dólares
INSERT IGNORE INTO catFormasPagoCat (codigoFormaPago, descripcionFormaPago, teclaRapida, estatus, abrirCajon, divisa,
                                     tipoCambio, requiereDocumento, requiereAutorizacion, restringirCambio0) VALUES
    (1, 'Efectivo', 'E', 'A', 1, 0, 0, 0, 0, 0),
    (2, 'Tarjeta de crédito', 'T', 'A', 0, 0, 0, 1, 1, 1),
    (3, 'Tarjeta de débito', 'D', 'A', 0, 0, 0, 1, 1, 1),
    (4, 'Crédito', 'C', 'A', 0, 0, 0, 0, 0, 1),
    (5, 'Tarjeta en terminal', 'P', 'A', 0, 0, 0, 0, 0, 1),
    (6, 'Dólares', 'U', 'A', 1, 1, 17, 0, 0, 0);
INSERT IGNORE INTO catFormasPagoDenominacionesCat (codigoFormaPago, codigoDenominacion, valorDenominacion) VALUES
    (1, 1, 1000), (1, 2, 500), (1, 3, 200), (1, 4, 100), (1, 5, 50), (1, 6, 20), (1, 7, 10), (1, 8, 5), (1, 9, 2),
    (1, 10, 1), (1, 11, 0.5), (6, 1, 100), (6, 2, 50), (6, 3, 20), (6, 4, 10), (6, 5, 5), (6, 6, 1);

-- Tipos de proveedor: catFrmABCdeProveedores pide uno para guardar al proveedor y ninguna pantalla
-- los da de alta (upCTiposProveedor solo los lee)
INSERT IGNORE INTO catTiposProveedorCat (codigoTipoProveedor, descripcionTipoProveedor) VALUES
    (1, 'Distribuidor'), (2, 'Laboratorio');

-- Programa de beneficios que atiende la venta (cajFrmCapturaVentasProgramasBeneficios pide el 1);
-- inactivo hasta que la configuración le pone sus datos de acceso
INSERT IGNORE INTO cnfProgramasBeneficiosCnf (codigoProgramaBeneficios, descripcionProgramaBeneficios, estatus)
VALUES (1, 'Círculo de la Salud', 0);

-- Cliente 1, el público en general (el cliente de caja): la venta empieza con él (cajFrmCapturaVentas),
-- el registro de facturas factura sus ventas a cualquier RFC y la configuración guarda en su tipoPrecio
-- la lista de precios de la tienda (cnfFrmConfiguracionGeneral); el catálogo da a los demás del 2 en adelante.
INSERT IGNORE INTO catClientesCat (codigoCliente, nombreCliente, aliasCliente, RFC, fechaAlta, estatus, tipoCliente, direccion,
                                   colonia, codigoPostal, ciudad, municipioDelegacion, estado, telefono, observaciones,
                                   mensaje, tipoPrecio, correoElectronico, codigoFormaPagoFacturaCredito)
VALUES (1, 'Público en general', 'Público en general', 'XAXX010101000', NOW(), 'A', 'C', '', '', '', '', '', '', '', '',
        '', 0, '', 0);

-- -------------------------------------------------------------------------------------------
-- Envíos del servicio de actualizaciones (002, ejecutaTodo): cada tipo con su último envío y su
-- intervalo en horas; sin estos renglones el servicio no tiene qué revisar. El primer envío sale
-- en la primera vuelta del servicio.
-- -------------------------------------------------------------------------------------------
INSERT IGNORE INTO conConfiguracionEnviosCnf (tipoMovimiento, fechaUltimoEnvio, intervaloHoras) VALUES
    ('resumenMovimientos', '2000-01-01', 24), ('resumenServiciosElec', '2000-01-01', 24),
    ('imagenesPublicidad', '2000-01-01', 24), ('mensajesBanner', '2000-01-01', 24);
