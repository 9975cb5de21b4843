CREATE TABLE catalogo(id serial,nombre text);
CREATE TABLE lista_precio(id serial,id_catalogo int,id_empresa int,nombre text,precio numeric);
CREATE TABLE equipo(id serial,nombre text,id_empresa int);
CREATE TABLE campana_equipo(id_campana int,id_equipo int,pendiente boolean);
CREATE TABLE variable(id serial,id_equipo int,id_grupo int,nombre text);
CREATE TABLE lectura(id serial,id_variable int,id_orden int,valor text,fecha timestamp DEFAULT now());
