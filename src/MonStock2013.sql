CREATE TABLE TProductos (
    Id INTEGER PRIMARY KEY,
    Articulos TEXT,
    Stock_A TEXT,
    Stock_B TEXT,
    Colores TEXT,
    Actualizacion TEXT
);
