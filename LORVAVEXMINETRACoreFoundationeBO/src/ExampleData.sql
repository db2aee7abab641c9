-- Example data to try the wizard: three books with records, their header fields and filters, and one saved configuration.
INSERT INTO Books (cve_doc, des_bloq, TableName) VALUES
    (1, 'Actividades', 'Book_Actividades'),
    (2, 'Recursos', 'Book_Recursos'),
    (3, 'Estatus', 'Book_Estatus');

CREATE TABLE Book_Actividades (NUM_DOC INTEGER PRIMARY KEY, FHA_ALTA DATETIME, FHA_CAMBIO DATETIME, USUARIO TEXT, ULTIMOUSR TEXT,
    Asunto TEXT, Inicio DATETIME, Fin DATETIME, Recurso INTEGER, Estatus INTEGER);
CREATE TABLE Book_Recursos (NUM_DOC INTEGER PRIMARY KEY, FHA_ALTA DATETIME, FHA_CAMBIO DATETIME, USUARIO TEXT, ULTIMOUSR TEXT,
    Nombre TEXT);
CREATE TABLE Book_Estatus (NUM_DOC INTEGER PRIMARY KEY, FHA_ALTA DATETIME, FHA_CAMBIO DATETIME, USUARIO TEXT, ULTIMOUSR TEXT,
    Nombre TEXT, Color TEXT);

INSERT INTO Book_Actividades VALUES
    (1, '2026-01-05 09:00:00', '2026-01-05 09:00:00', 'admin', 'admin', 'Revisión de equipo', '2026-02-02 09:00:00', '2026-02-02 11:00:00', 1, 1),
    (2, '2026-01-06 10:30:00', '2026-01-07 08:00:00', 'admin', 'jlopez', 'Mantenimiento', '2026-02-10 08:00:00', '2026-02-12 18:00:00', 2, 2);
INSERT INTO Book_Recursos VALUES
    (1, '2026-01-02 08:00:00', '2026-01-02 08:00:00', 'admin', 'admin', 'Sala A'),
    (2, '2026-01-02 08:00:00', '2026-01-02 08:00:00', 'admin', 'admin', 'Sala B');
INSERT INTO Book_Estatus VALUES
    (1, '2026-01-02 08:00:00', '2026-01-02 08:00:00', 'admin', 'admin', 'Pendiente', 'Orange'),
    (2, '2026-01-02 08:00:00', '2026-01-02 08:00:00', 'admin', 'admin', 'Terminada', 'Green');

INSERT INTO TemplateFields (cve_doc, Section, FieldName) VALUES
    (1, 'E', 'Asunto'), (1, 'E', 'Inicio'), (1, 'E', 'Fin'), (1, 'E', 'Recurso'), (1, 'E', 'Estatus'),
    (2, 'E', 'Nombre'),
    (3, 'E', 'Nombre'), (3, 'E', 'Color');

INSERT INTO TemplateFilters (FilterId, Template, FilterDescription, IsVariable) VALUES
    (1, 1, 'Actividades abiertas', 0),
    (2, 1, 'Actividades por usuario', 1),
    (3, 2, 'Salas disponibles', 0);

-- One saved configuration, Id 1 (xEBD620010.exe 1): the activities of each room, from 7 days ago to a month ahead.
INSERT INTO SchedulesConfig (NUM_DOC, Code, Name, Description, AptFilterId, StartDateType, StartDate, StartDateIntervalType, StartDateIntervalValue,
    EndDateType, EndDate, EndDateIntervalType, EndDateIntervalValue, AptDataSource, AptId, AptSubject, AptStart, AptEnd, AptResourceId,
    ResDataSource, ResId, ResDisplayName) VALUES
    (1, 'CAL01', 'Agenda de salas', 'Actividades de cada sala', 1, 0, '2026-12-16 00:00:00', 2, 7, 0, '2026-12-16 00:00:00', 4, 1, 'Actividades', 'NUM_DOC', 'Asunto', 'Inicio', 'Fin', 'Recurso',
    'Recursos', 'NUM_DOC', 'Nombre');
