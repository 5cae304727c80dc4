-- Database of the facturador: the tables and columns the code reads and writes.
CREATE TABLE usuario (
    id_usuario   serial PRIMARY KEY,
    nombre       text,
    apellido_p   text,
    mail         text UNIQUE,
    clave        text,
    activo       boolean NOT NULL DEFAULT true,
    admin        boolean NOT NULL DEFAULT false,
    cajero       boolean NOT NULL DEFAULT false,
    super_admin  boolean NOT NULL DEFAULT false,
    reset_clave  boolean NOT NULL DEFAULT false,
    sesion_id    text NOT NULL DEFAULT ''
);

CREATE TABLE empresas (
    id_empresa       integer PRIMARY KEY,
    rut              text UNIQUE,
    razon_social     text,
    giro             text,
    xdoc             boolean NOT NULL DEFAULT false,
    area             text,
    clave_area       text,
    ruta_aplicacion  text,
    llave_dte_box    text,
    es_produccion    boolean NOT NULL DEFAULT false,
    nro_resolucion   text,
    fecha_resolucion text  -- dd-mm-yyyy
);

CREATE TABLE usuario_por_empresa (
    id          serial PRIMARY KEY,
    id_usuario  integer NOT NULL REFERENCES usuario ON DELETE CASCADE,
    id_empresa  integer NOT NULL REFERENCES empresas ON DELETE CASCADE
);

CREATE TABLE direccion (
    id_direccion  integer PRIMARY KEY,
    direccion     text,
    comuna        text,
    ciudad        text,
    id_empresa    integer REFERENCES empresas ON DELETE CASCADE
);

CREATE TABLE acteco (
    id_acteco    integer PRIMARY KEY,
    codigo       text,
    descripcion  text,
    id_empresa   integer REFERENCES empresas ON DELETE CASCADE
);

CREATE TABLE documento (
    id_documento  serial PRIMARY KEY,
    codigo        text NOT NULL,
    descripcion   text
);

CREATE TABLE documentos_por_empresa (
    id_documento_por_empresa  serial PRIMARY KEY,
    id_documento              integer NOT NULL REFERENCES documento,
    id_empresa                integer NOT NULL REFERENCES empresas ON DELETE CASCADE
);

CREATE TABLE historial (
    id_historia  serial PRIMARY KEY,
    dte          text,  -- the document's stamp (TED) as XML
    id_usuario   integer,
    id_empresa   integer
);

CREATE TABLE receptor (
    id_receptor   serial PRIMARY KEY,
    rut           text UNIQUE,
    razon_social  text,
    giro          text,
    direccion     text,
    comuna        text,
    ciudad        text,
    nacionalidad  text,
    email         text
);

CREATE TABLE producto (
    id_producto            serial PRIMARY KEY,
    descripcion            text,
    codigo                 text,
    descripcion_adicional  text,
    precio                 text,
    definicion             text  -- "" afecto, "1" exento, "2" no facturable
);

CREATE TABLE impresoras (
    nombre  text,
    valor   text
);
