INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000001', NULL, N'01', N'Animales vivos', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000002', N'000000000001', N'0101', N'Caballos, asnos, mulos y burdéganos, vivos', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000003', NULL, N'02', N'Carne y despojos comestibles', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000004', N'000000000003', N'0201', N'Carne de animales de la especie bovina, fresca o refrigerada', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000005', NULL, N'09', N'Café, té, yerba mate y especias', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000006', N'000000000005', N'0901', N'Café, incluso tostado o descafeinado', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000007', NULL, N'22', N'Bebidas, líquidos alcohólicos y vinagre', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000008', N'000000000007', N'2204', N'Vino de uvas frescas', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000009', NULL, N'61', N'Prendas y complementos de vestir, de punto', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000010', N'000000000009', N'6109', N'T-shirts y camisetas, de punto', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000011', NULL, N'84', N'Máquinas, aparatos y artefactos mecánicos', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000012', N'000000000011', N'8471', N'Máquinas automáticas para tratamiento o procesamiento de datos', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000013', NULL, N'85', N'Máquinas, aparatos y material eléctrico', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000014', N'000000000013', N'8517', N'Teléfonos, incluidos los móviles', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000015', NULL, N'94', N'Muebles; mobiliario medicoquirúrgico', N'')
GO
INSERT INTO Main.Aranceles (ID, Parent, CodigoOficial, Nombre, Descripcion) VALUES (N'000000000016', N'000000000015', N'9403', N'Los demás muebles y sus partes', N'')