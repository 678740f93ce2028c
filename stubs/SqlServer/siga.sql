-- SIGA's tables in their plainest form: only those that the migrator writes, as the SQL Server stand-in creates them.
CREATE TABLE Rubros (idRubro INTEGER PRIMARY KEY, Descripcion VARCHAR(100), IdRubroAnterior VARCHAR(20));
CREATE TABLE Categorias (idCategoria INTEGER PRIMARY KEY, Descripcion VARCHAR(100), IdCategoriaAnterior VARCHAR(20));
CREATE TABLE SubRubros (idSubRubro INTEGER PRIMARY KEY, idRubro INTEGER, Descripcion VARCHAR(100), IdSubRubroAnterior VARCHAR(20));
CREATE TABLE Marcas (idMarca INTEGER PRIMARY KEY, Descripcion VARCHAR(100), IdMarcaAnterior VARCHAR(20));
CREATE TABLE Productos (idProducto INTEGER PRIMARY KEY, Descripcion VARCHAR(100), idRubro INTEGER, idSubRubro INTEGER, idMarca INTEGER,
  PrecioCosto DECIMAL(18,2), Tamanio DECIMAL(18,2), UnidadMedida VARCHAR(10), IdProductoAnterior VARCHAR(20));
CREATE TABLE ListasPrecios (idListaPrecio INTEGER PRIMARY KEY, Descripcion VARCHAR(100), Margen DECIMAL(18,2), IdListaPrecioAnterior VARCHAR(20));
CREATE TABLE ProductosPrecios (idProducto INTEGER, idListaPrecio INTEGER, Precio DECIMAL(18,2));
CREATE TABLE Localidades (idLocalidad INTEGER PRIMARY KEY, Descripcion VARCHAR(100), CodigoPostal VARCHAR(10), Provincia VARCHAR(100));
CREATE TABLE Clientes (idCliente INTEGER PRIMARY KEY, RazonSocial VARCHAR(100), Direccion VARCHAR(100), idLocalidad INTEGER,
  CUIT VARCHAR(20), Telefono VARCHAR(30), IdClienteAnterior VARCHAR(20));
CREATE TABLE Proveedores (idProveedor INTEGER PRIMARY KEY, RazonSocial VARCHAR(100), Direccion VARCHAR(100), idLocalidad INTEGER,
  CUIT VARCHAR(20), Telefono VARCHAR(30), IdProveedorAnterior VARCHAR(20));
INSERT INTO Rubros (idRubro, Descripcion) VALUES (1, 'Migrador');
