-- The SII document types the code issues, and the first user: a super administrator who signs in with
-- admin@facturador.cl / admin (clave holds encriptar("admin")).
INSERT INTO documento (codigo, descripcion) VALUES
    ('33', 'Factura Electrónica'),
    ('34', 'Factura No Afecta o Exenta Electrónica'),
    ('39', 'Boleta Electrónica'),
    ('41', 'Boleta Exenta Electrónica'),
    ('46', 'Factura de Compra Electrónica'),
    ('52', 'Guía de Despacho Electrónica'),
    ('56', 'Nota de Débito Electrónica'),
    ('61', 'Nota de Crédito Electrónica'),
    ('110', 'Factura de Exportación Electrónica'),
    ('111', 'Nota de Débito de Exportación Electrónica'),
    ('112', 'Nota de Crédito de Exportación Electrónica');

INSERT INTO usuario (nombre, apellido_p, mail, clave, activo, admin, cajero, super_admin, reset_clave)
VALUES ('Administrador', 'Facturador', 'admin@facturador.cl',
        '8c6976e5b5410415bde908bd4dee15dfb167a9c873fc4bb8a81f6f2ab448a918', true, true, false, true, false);
