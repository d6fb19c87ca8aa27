-- Seguridad: módulos, pantallas, perfiles, accesos y usuarios
INSERT INTO Gob_Modulos (Id_Modulo, Modulo, Descipcion, Estatus, Id_Usuario, FUM) VALUES
(1, 'cytaNia', 'Administración general del sistema', 1, '1', '2024-01-01 00:00:00'),
(2, 'Ventas', 'Clientes, vendedores y documentos de venta', 1, '1', '2024-01-01 00:00:00');
INSERT INTO Gob_Formas (Id_Forma, Forma, Descripcion, Id_Modulo, Tipo, Grupo, Estatus, Id_Usuario_Alta, Fecha_Alta, Id_Usuario_fum, Fum) VALUES
(1, 'frmEmpresas', 'Empresas', 1, 'CATALOGO', 'GENERAL', 1, '1', '2024-01-01 00:00:00', '1', '2024-01-01 00:00:00'),
(2, 'FrmAbcSucursales', 'Sucursales', 1, 'CATALOGO', 'GENERAL', 1, '1', '2024-01-01 00:00:00', '1', '2024-01-01 00:00:00'),
(3, 'FrmRegZon', 'Regiones y zonas', 1, 'CATALOGO', 'GENERAL', 1, '1', '2024-01-01 00:00:00', '1', '2024-01-01 00:00:00'),
(4, 'FrmTipEmpresas', 'Tipos de empresa', 1, 'CATALOGO', 'GENERAL', 1, '1', '2024-01-01 00:00:00', '1', '2024-01-01 00:00:00'),
(5, 'frmGrupos', 'Grupos corporativos', 1, 'CATALOGO', 'GENERAL', 1, '1', '2024-01-01 00:00:00', '1', '2024-01-01 00:00:00'),
(6, 'FrmModulos', 'Módulos', 1, 'SEGURIDAD', 'CONFIGURACION', 1, '1', '2024-01-01 00:00:00', '1', '2024-01-01 00:00:00'),
(7, 'frmFormulario', 'Pantallas', 1, 'SEGURIDAD', 'CONFIGURACION', 1, '1', '2024-01-01 00:00:00', '1', '2024-01-01 00:00:00'),
(8, 'FrmPerfiles', 'Perfiles', 1, 'SEGURIDAD', 'CONFIGURACION', 1, '1', '2024-01-01 00:00:00', '1', '2024-01-01 00:00:00'),
(9, 'frmAccesos', 'Accesos por perfil', 1, 'SEGURIDAD', 'CONFIGURACION', 1, '1', '2024-01-01 00:00:00', '1', '2024-01-01 00:00:00'),
(10, 'frmUsuarios', 'Usuarios', 1, 'SEGURIDAD', 'CONFIGURACION', 1, '1', '2024-01-01 00:00:00', '1', '2024-01-01 00:00:00'),
(11, 'frmUsuariosPermisos', 'Permisos de usuarios', 1, 'SEGURIDAD', 'CONFIGURACION', 1, '1', '2024-01-01 00:00:00', '1', '2024-01-01 00:00:00'),
(12, 'frmTipodoctos', 'Tipos de documento', 1, 'CATALOGO', 'EJEMPLO', 1, '1', '2024-01-01 00:00:00', '1', '2024-01-01 00:00:00');
INSERT INTO Gob_Perfiles (Id_Perfil, Perfil, Tipo_Perfil, Estatus, Id_Usuario_Alta, Fecha_Alta) VALUES
(1, 'ADMINISTRADOR', 1, 'ACTIVO', 'admin', '2024-01-01 00:00:00'),
(2, 'CONSULTA', 1, 'ACTIVO', 'admin', '2024-01-01 00:00:00');
INSERT INTO Gob_Accesos (Id_Perfil, Id_Forma, LeerDatos, InsertarDatos, ActualizarDatos, EliminarDatos, Id_Usuario, Fum) VALUES
(1, 1, 1, 1, 1, 1, 1, '2024-01-01 00:00:00'), (1, 2, 1, 1, 1, 1, 1, '2024-01-01 00:00:00'), (1, 3, 1, 1, 1, 1, 1, '2024-01-01 00:00:00'),
(1, 4, 1, 1, 1, 1, 1, '2024-01-01 00:00:00'), (1, 5, 1, 1, 1, 1, 1, '2024-01-01 00:00:00'), (1, 6, 1, 1, 1, 1, 1, '2024-01-01 00:00:00'),
(1, 7, 1, 1, 1, 1, 1, '2024-01-01 00:00:00'), (1, 8, 1, 1, 1, 1, 1, '2024-01-01 00:00:00'), (1, 9, 1, 1, 1, 1, 1, '2024-01-01 00:00:00'),
(1, 10, 1, 1, 1, 1, 1, '2024-01-01 00:00:00'), (1, 11, 1, 1, 1, 1, 1, '2024-01-01 00:00:00'), (1, 12, 1, 1, 1, 1, 1, '2024-01-01 00:00:00'),
(2, 1, 1, 0, 0, 0, 1, '2024-01-01 00:00:00'), (2, 2, 1, 0, 0, 0, 1, '2024-01-01 00:00:00'), (2, 12, 1, 0, 0, 0, 1, '2024-01-01 00:00:00');
INSERT INTO Gob_Usuarios (id, usuario, contraseña, PreAlias, nombre, Comentarios, Correo, PassCorreo, Empleado, Id_Grupo, grupo, Id_Perfil, Perfil, TipoPerfil, Estatus, Id_Empresa_Default, Id_Sucursal_Default, Id_Usuario_Alta, Fecha_Alta) VALUES
(1, 'admin', 'admin', 'Ing.', 'Administrador del sistema', 'Usuario inicial', 'admin@cytania.mx', '', 1, 1, 'CORPORATIVO', 1, 'ADMINISTRADOR', 'Incluyente', 1, 'EMP01', 'SUC01', 'admin', '2024-01-01 00:00:00'),
(2, 'consulta', 'consulta', 'Lic.', 'Usuario de consulta', 'Solo lectura', 'consulta@cytania.mx', '', 2, 1, 'CORPORATIVO', 2, 'CONSULTA', 'Incluyente', 1, 'EMP02', 'SUC02', 'admin', '2024-01-01 00:00:00');
INSERT INTO Gob_Grupos (Id_Grupo, Grupo, Estatus, Id_Usuario_Alta, Fecha_Alta) VALUES (1, 'CORPORATIVO', 'ACTIVO', 'admin', '2024-01-01 00:00:00');
INSERT INTO Gob_GruposDet (Id_Grupo, Grupo, Elemento, Tipo, Id_Usuario, Fum) VALUES
('CORPORATIVO', 'CORPORATIVO', 'EMP01', 'EMPRESA', '1', '2024-01-01 00:00:00'),
('CORPORATIVO', 'CORPORATIVO', 'EMP02', 'EMPRESA', '1', '2024-01-01 00:00:00'),
('CORPORATIVO', 'CORPORATIVO', 'SUC01', 'SUCURSAL', '1', '2024-01-01 00:00:00');
INSERT INTO Gob_TipoPermisos (TipoPermiso, Descripcion, Estatus, Id_Usuario_Alta, Fecha_Alta) VALUES ('DESCUENTOS', 'Autoriza descuentos especiales', 'ACTIVO', 'admin', '2024-01-01 00:00:00');
INSERT INTO Gob_UsuariosPermisos (Id_Usuario, TipoPermiso, Permiso, Estatus, Id_Usuario_Alta, Fecha_Alta, Id_Usuario_Fum, Fecha_Fum) VALUES ('admin', 'DESCUENTOS', 'SI', 'ACTIVO', 'admin', '2024-01-01 00:00:00', 'admin', '2024-01-01 00:00:00');
-- Empresas, tipos, regiones, zonas y sucursales
INSERT INTO Gob_TipoEmpresa (Cve_TipoEmpresa, TipoEmpresa, Actividad, Estatus, Id_Usuario_Alta, Fecha_Alta) VALUES
('T01', 'COMERCIALIZADORA', 'Compra y venta de mercancías', 'ACTIVO', 'admin', '2024-01-01 00:00:00'),
('T02', 'SERVICIOS', 'Prestación de servicios profesionales', 'ACTIVO', 'admin', '2024-01-01 00:00:00');
INSERT INTO Gob_Empresas (id, clave, Id_Empresa, empresa, Cve_TipoEmpresa, TipoEmpresa, direccion, numexterior, numinterior, colonia, ciudad, estado, pais, cpostal, c_Colonia, c_Localidad, c_Municipio, c_Estado, c_Pais, telefonos, rfc, regimen_fiscal, c_RegimenFiscal, archivo_cer, archivo_key, contrasenia, user_PAC, password_PAC, PrefijoReportes, Estatus, Id_Usuario_Alta, Fecha_Alta) VALUES
(1, '01', 'EMP01', 'Comercializadora Tapatía SA de CV', 'T01', 'COMERCIALIZADORA', 'Av. Juárez', '100', '1', 'Guadalajara Centro', 'Guadalajara', 'Jalisco', 'México', 44100, '0001', '01', '039', 'JAL', 'MEX', '33 3614 0000', 'CTA010101AB1', 'General de Ley Personas Morales', '601', '', '', '', '', '', 'CTA', 'ACTIVO', 'admin', '2024-01-01 00:00:00'),
(2, '02', 'EMP02', 'Servicios Regiomontanos SA de CV', 'T02', 'SERVICIOS', 'Av. Constitución', '200', '2', 'Monterrey Centro', 'Monterrey', 'Nuevo León', 'México', 64000, '0004', '01', '039', 'NLE', 'MEX', '81 8340 0000', 'SRE020202CD2', 'General de Ley Personas Morales', '601', '', '', '', '', '', 'SRE', 'ACTIVO', 'admin', '2024-01-01 00:00:00');
INSERT INTO Gob_Regiones (Id_Region, Region, Estatus, Id_Usuario_Alta, Fecha_Alta) VALUES
('00', 'NORTE', 'ACTIVO', 'admin', '2024-01-01 00:00:00'),
('01', 'OCCIDENTE', 'ACTIVO', 'admin', '2024-01-01 00:00:00');
INSERT INTO Gob_Zonas (Id_Zona, Zona, Id_Region, Estatus, Id_Usuario_Alta, Fecha_Alta) VALUES
('00', 'MONTERREY', '00', 'ACTIVO', 'admin', '2024-01-01 00:00:00'),
('01', 'GUADALAJARA', '01', 'ACTIVO', 'admin', '2024-01-01 00:00:00');
INSERT INTO Gob_Rel_EmprRegZon (Id_Empresa, Id_Region, Id_Zona, Estatus, Id_Usuario_Alta, Fecha_Alta) VALUES
('EMP01', '01', NULL, 'ACTIVO', 'admin', '2024-01-01 00:00:00'), ('EMP01', '01', '01', 'ACTIVO', 'admin', '2024-01-01 00:00:00'),
('EMP02', '00', NULL, 'ACTIVO', 'admin', '2024-01-01 00:00:00'), ('EMP02', '00', '00', 'ACTIVO', 'admin', '2024-01-01 00:00:00');
INSERT INTO Gob_TipoSucursales (Cve_Tipo, Tipo) VALUES ('01', 'MATRIZ'), ('02', 'SUCURSAL');
INSERT INTO Gob_Sucursales (id, id_sucursal, cve_Tipo, id_Sucursal_responsable, Es_Frontera, hra_dif, Apertura, Estatus, Id_Usuario_Alta, Fecha_Alta) VALUES
('1', 'SUC01', '01', '', 0, '-06', '2024-01-01 00:00:00', 'ACTIVO', 'admin', '2024-01-01 00:00:00'),
('2', 'SUC02', '02', 'SUC01', 0, '-06', '2024-01-01 00:00:00', 'ACTIVO', 'admin', '2024-01-01 00:00:00');
INSERT INTO Gob_Rel_DirEmpSuc (Id_Empresa, Id_Sucursal, Clave, Id_Zona, direccion, NumInterior, NumExterior, telefono1, cpostal, c_Colonia, c_Localidad, c_Municipio, c_Estado, c_Pais, Estatus, Id_Usuario_Alta, Fecha_Alta) VALUES
('EMP01', 'SUC01', '01', '01', 'Av. Juárez', 1, 100, '33 3614 0000', 44100, '0001', '01', '039', 'JAL', 'MEX', 1, 'admin', '2024-01-01 00:00:00'),
('EMP02', 'SUC02', '01', '00', 'Av. Constitución', 2, 200, '81 8340 0000', 64000, '0004', '01', '039', 'NLE', 'MEX', 1, 'admin', '2024-01-01 00:00:00');
-- Nómina: empleados y su relación con empresas
INSERT INTO Nom_Empleados (Id_Empleado, Nombre, Estatus) VALUES (1, 'Juan Pérez López', 1), (2, 'María García Hernández', 1), (3, 'Carlos Ramírez Torres', 1), (4, 'Ana Sofía Morales Ruiz', 1);
INSERT INTO Nom_Rel_Emp_Emp (Id_Empresa, Id_Empleado, Estatus) VALUES ('EMP01', 1, 1), ('EMP01', 2, 1), ('EMP02', 1, 1), ('EMP02', 3, 1), ('EMP02', 4, 1);
-- Clientes: vendedores, clientes y tipos de documento
INSERT INTO Vendedores (id_empresa, id_vendedor, nombre, Tipo) VALUES
('EMP01', 'V001', 'Luis Hernández Vega', 'Vendedor'), ('EMP01', 'V002', 'Patricia Gómez Silva', 'Vendedor'), ('EMP02', 'V003', 'Roberto Salinas Garza', 'Vendedor');
INSERT INTO Clientes (id_cliente, id_cliente_ant, id_empresa, nombre) VALUES
(1, 'C001', 'EMP01', 'Abarrotes La Esperanza'), (2, 'C002', 'EMP01', 'Ferretería El Tornillo'), (3, 'C003', 'EMP02', 'Consultores del Norte');
INSERT INTO CLI_Rel_Suc_Ven_Cli (Id_Empresa, Id_Sucursal, Id_Vendedor, Id_Cliente) VALUES
('EMP01', 'SUC01', 'V001', 'C001'), ('EMP01', 'SUC01', 'V001', 'C002'), ('EMP01', 'SUC01', 'V002', 'C002'), ('EMP02', 'SUC02', 'V003', 'C003');
INSERT INTO CLI_Rel_ClienteSucursal (Id_Empresa, id_Cliente, id_Sucursal) VALUES ('EMP01', 'C001', 'SUC01'), ('EMP01', 'C002', 'SUC01'), ('EMP02', 'C003', 'SUC02');
INSERT INTO CLI_TipoDoctos (id_empresa, tipo, subtipo, naturaleza, ctactb_AfContableAlm, CveTipoDocto, c_TipoComprobante, Estatus, Id_Usuario_Alta, Fecha_Alta) VALUES
('EMP01', 'FAC', 'CON', 'CARGO', '1105-001', 'FAC', 'I', 'ACTIVO', 'admin', '2024-01-01 00:00:00'),
('EMP01', 'NCR', 'DEV', 'ABONO', '4102-001', 'NCR', 'E', 'ACTIVO', 'admin', '2024-01-01 00:00:00');
INSERT INTO CLI_TipoDoctosDet (id_empresa, id_sucursal, tipo, subtipo, CveTipoDocto, serie, serieFiscal, cvedocto, folio, folioant1, folioant2, folioant3, id_usuario, fum, Estatus) VALUES
('EMP01', 'SUC01', 'FAC', 'CON', 'FAC', 'A', 'A', 'FAC-A', 1, 0, 0, 0, 'admin', '2024-01-01 00:00:00', 1);
-- Catálogos del SAT
INSERT INTO sat.c_Pais (c_Pais, Descripcion) VALUES ('MEX', 'México');
INSERT INTO sat.c_Estado (c_Estado, c_Pais, [Nombre del estado], Nombre) VALUES ('JAL', 'MEX', 'Jalisco', 'Jalisco'), ('NLE', 'MEX', 'Nuevo León', 'Nuevo León');
INSERT INTO sat.c_Municipio (c_Municipio, c_Estado, Descripción) VALUES ('039', 'JAL', 'Guadalajara'), ('120', 'JAL', 'Zapopan'), ('039', 'NLE', 'Monterrey'), ('019', 'NLE', 'San Pedro Garza García');
INSERT INTO sat.c_Localidad (c_Localidad, c_Estado, Descripción) VALUES ('01', 'JAL', 'Guadalajara'), ('02', 'JAL', 'Zapopan'), ('01', 'NLE', 'Monterrey'), ('02', 'NLE', 'San Pedro Garza García');
INSERT INTO sat.c_CodigoPostal (c_CodigoPostal, c_Estado, c_Municipio, c_Localidad) VALUES (44100, 'JAL', '039', '01'), (45050, 'JAL', '120', '02'), (64000, 'NLE', '039', '01'), (66220, 'NLE', '019', '02');
INSERT INTO sat.c_colonia (c_colonia, c_CodigoPostal, NombreAsentamiento) VALUES
('0001', 44100, 'Guadalajara Centro'), ('0002', 45050, 'Jardines del Sol'), ('0003', 45050, 'Ciudad del Sol'),
('0004', 64000, 'Monterrey Centro'), ('0005', 66220, 'Del Valle'), ('0006', 66220, 'Valle del Campestre');
INSERT INTO sat.c_RegimenFiscal (c_RegimenFiscal, Descripcion) VALUES
('601', 'General de Ley Personas Morales'), ('603', 'Personas Morales con Fines no Lucrativos'), ('605', 'Sueldos y Salarios e Ingresos Asimilados a Salarios'),
('612', 'Personas Físicas con Actividades Empresariales y Profesionales'), ('626', 'Régimen Simplificado de Confianza');
