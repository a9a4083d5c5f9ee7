-- Table types sent as table-valued parameters (SqlDbType.Structured). Column order is the
-- order in which SqlDataTypes/TableDefinitions.vb adds its columns.
CREATE TYPE Main.ListaEtiquetas AS TABLE (
	Articulo nvarchar(50) NULL,
	Variante nvarchar(4) NULL,
	UndMedida nvarchar(2) NULL,
	Lote nvarchar(25) NULL,
	Caducidad date NULL,
	Copias int NULL
)
GO
CREATE TYPE Main.ListaAlbaranes AS TABLE (
	ID nvarchar(10) NOT NULL,
	[Version] binary(8) NULL
)
GO
CREATE TYPE Main.LinesOnScreen AS TABLE (
	Articulo nvarchar(50) NULL,
	Almacen nvarchar(2) NULL,
	UndMedida nvarchar(2) NULL,
	Ubicacion nvarchar(10) NULL,
	Lote nvarchar(25) NULL,
	Variante nvarchar(4) NULL,
	Unidades numeric(18,6) NULL,
	SortIndex int NULL
)
GO
