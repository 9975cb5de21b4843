TRUNCATE catalogo,lista_precio,equipo,campana_equipo,variable,lectura;
INSERT INTO catalogo VALUES(1,'Tornillo'),(2,'Tuerca'),(3,'Perno');
INSERT INTO lista_precio VALUES(1,1,1,'Lista A'),(2,2,2,'Lista B'),(3,3,1,'Lista C');
INSERT INTO equipo VALUES(1,'Bomba',1),(2,'Motor',1),(3,'Grua',2),(4,'Pala',1);
INSERT INTO campana_equipo VALUES(1,1,true),(1,2,false),(1,3,true),(2,4,true);
INSERT INTO variable VALUES(1,1,1,'Presion'),(2,1,2,'Caudal'),(3,2,1,'Nivel'),(4,2,1,'Carga');
INSERT INTO lectura(id_variable,valor) VALUES(1,'5'),(1,'7'),(4,'3');
