-- Local database of the terminal (sigrec.sdf): the persons copied from the service.
CREATE TABLE TERCEROS (
    ID_TERCERO int NOT NULL PRIMARY KEY,
    IDENTIFICACION nvarchar(50),
    NOMBRE nvarchar(200),
    TIPO nvarchar(50)
);
