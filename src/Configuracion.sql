-- Schema of Configuracion.mdb: the machine's disk and processor identifiers.
CREATE TABLE Equipo (Disco TEXT, Procesador TEXT);
