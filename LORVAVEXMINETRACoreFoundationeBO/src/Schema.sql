-- Schema of the eBook records data that the schedule configuration wizard reads and writes (SQLite).

-- Books catalog: each book keeps its records in the table named by TableName. Every records table
-- has the fixed fields NUM_DOC, FHA_ALTA, FHA_CAMBIO, USUARIO and ULTIMOUSR plus the book's fields.
CREATE TABLE Books (
    cve_doc   INTEGER PRIMARY KEY,
    des_bloq  TEXT NOT NULL UNIQUE,
    TableName TEXT NOT NULL
);

-- The fields of each book's template: Section 'E' header, 'D' detail.
CREATE TABLE TemplateFields (
    cve_doc   INTEGER NOT NULL REFERENCES Books (cve_doc),
    Section   TEXT NOT NULL,
    FieldName TEXT NOT NULL,
    PRIMARY KEY (cve_doc, Section, FieldName)
);

-- Filters of a book's template; a variable filter asks for its values when it is applied.
CREATE TABLE TemplateFilters (
    FilterId          INTEGER PRIMARY KEY,
    Template          INTEGER NOT NULL REFERENCES Books (cve_doc),
    FilterDescription TEXT NOT NULL,
    IsVariable        INTEGER NOT NULL DEFAULT 0
);

-- Schedule configurations: one column per CLS_eSchedulesConfig_Info.FieldName constant.
CREATE TABLE SchedulesConfig (
    NUM_DOC                INTEGER PRIMARY KEY,
    Code                   TEXT NOT NULL UNIQUE,
    Name                   TEXT,
    Description            TEXT,
    OutOfInterval          INTEGER,
    AptStartDateTimeOfDay  TEXT,
    AptEndDateTimeOfDay    TEXT,
    AptFilterId            INTEGER,
    ResFilterId            INTEGER,
    FlyoutHtmlText         TEXT,
    StartDateType          INTEGER,
    StartDate              DATETIME,
    StartDateBookName      TEXT,
    StartDateFieldName     TEXT,
    StartDateId            INTEGER,
    StartDateIntervalType  INTEGER,
    StartDateIntervalValue INTEGER,
    StartDateExclude       INTEGER,
    EndDateType            INTEGER,
    EndDate                DATETIME,
    EndDateBookName        TEXT,
    EndDateFieldName       TEXT,
    EndDateId              INTEGER,
    EndDateIntervalType    INTEGER,
    EndDateIntervalValue   INTEGER,
    EndDateExclude         INTEGER,
    AptDataSource          TEXT,
    AptId                  TEXT,
    AptSubject             TEXT,
    AptDescription         TEXT,
    AptEnd                 TEXT,
    AptStart               TEXT,
    AptAllDay              TEXT,
    AptLabel               TEXT,
    AptStatus              TEXT,
    AptLocation            TEXT,
    AptResourceId          TEXT,
    AptStaDataSource       TEXT,
    AptStaId               TEXT,
    AptStaDisplayName      TEXT,
    AptStaColor            TEXT,
    AptLblDataSource       TEXT,
    AptLblId               TEXT,
    AptLblDisplayName      TEXT,
    AptLblColor            TEXT,
    ResDataSource          TEXT,
    ResId                  TEXT,
    ResDisplayName         TEXT,
    ResParentId            TEXT,
    ResStatusId            TEXT,
    ResStaDataSource       TEXT,
    ResStaId               TEXT,
    ResStaDisplayName      TEXT,
    ResStaColor            TEXT,
    ResStaImage            TEXT
);

-- Saved layouts of a form's controls, per configuration.
CREATE TABLE ControlsLayouts (
    FormName        TEXT NOT NULL,
    ControlName     TEXT NOT NULL,
    ConfigurationId INTEGER NOT NULL,
    LayoutXml       TEXT NOT NULL,
    PRIMARY KEY (FormName, ControlName, ConfigurationId)
);

-- Process buttons of a program's section, per configuration.
CREATE TABLE ProcessButtons (
    Id              INTEGER PRIMARY KEY,
    ProgramName     TEXT NOT NULL,
    SectionName     TEXT NOT NULL,
    ConfigurationId INTEGER NOT NULL,
    Caption         TEXT NOT NULL,
    Process         TEXT
);
