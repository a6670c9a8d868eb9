-- Schema of the main database (ListasPrecios.mdb), with the tables and columns the program's SQL uses.
CREATE TABLE Negocio (Idioma TEXT);
INSERT INTO Negocio (Idioma) VALUES (NULL);
CREATE TABLE parametros (precio REAL);
INSERT INTO parametros (precio) VALUES (1);
CREATE TABLE Traducciones (Idioma TEXT, Texto TEXT, Traduccion TEXT);
CREATE TABLE Colores (Clave TEXT, Equipo TEXT, Indice INTEGER);
CREATE TABLE Dimensiones (Equipo TEXT, Ancho REAL, Alto REAL);
CREATE TABLE ListaPrecios (IDLista INTEGER PRIMARY KEY, Nombre TEXT, Fecha DATETIME, desde DATETIME, hasta DATETIME);
CREATE TABLE ListaDetalle (ID INTEGER PRIMARY KEY AUTOINCREMENT, IDLista INTEGER, TipoCategoria TEXT, idCategoria TEXT, Referencia TEXT, Precio TEXT, ConDescuento TEXT);
CREATE TABLE ArticulosTarifas (Identificador INTEGER, Articulo TEXT);
CREATE TABLE Proveedores (pv_codigo TEXT PRIMARY KEY, pv_nombre TEXT, pv_nombre_correcto TEXT, pv_iva TEXT, pv_calle TEXT, pv_color INTEGER);
CREATE TABLE Productos (c_codigo TEXT PRIMARY KEY, c_nombre TEXT, c_proveedor TEXT);
-- The main window and the dialog name one price list differently: these views join the names.
CREATE VIEW Tarifas AS SELECT IDLista AS identificador, Nombre, desde AS FechaDesde, hasta AS FechaHasta,
  (SELECT COUNT(*) FROM ListaDetalle d WHERE d.IDLista = l.IDLista) AS NumProductos FROM ListaPrecios l;
CREATE TRIGGER BorrarTarifa INSTEAD OF DELETE ON Tarifas BEGIN DELETE FROM ListaPrecios WHERE IDLista = OLD.identificador; END;
CREATE VIEW LineasTarifas AS SELECT IDLista AS Identificador, * FROM ListaDetalle;
CREATE TRIGGER BorrarLineas INSTEAD OF DELETE ON LineasTarifas BEGIN DELETE FROM ListaDetalle WHERE ID = OLD.ID; END;
CREATE VIEW ProductosProveedor AS SELECT c_codigo AS pp_codigo, pv_codigo, pv_nombre FROM Productos JOIN Proveedores ON pv_codigo = c_proveedor;
