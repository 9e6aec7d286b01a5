CREATE TABLE Wortart (
    Wortart_ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Wortart nchar(50) NULL
);

CREATE TABLE Vokabeln (
    Vokabel_ID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Englisch nchar(50) NOT NULL,
    Deutsch nchar(50) NOT NULL,
    Wortart_ID int NOT NULL REFERENCES Wortart (Wortart_ID),
    Hinweis nchar(50) NULL,
    Fach_En char(1) NOT NULL,
    Fach_De char(1) NOT NULL,
    Datum_letzte_Abfrage_En datetime NULL,
    Datum_letzte_Abfrage_De datetime NULL,
    Wdh_En char(1) NOT NULL,
    Wdh_De char(1) NOT NULL
);

INSERT INTO Wortart (Wortart) VALUES (N'Nomen');
INSERT INTO Wortart (Wortart) VALUES (N'Verb');
INSERT INTO Wortart (Wortart) VALUES (N'Adjektiv');
INSERT INTO Wortart (Wortart) VALUES (N'Adverb');
INSERT INTO Wortart (Wortart) VALUES (N'Konjunktion');
INSERT INTO Wortart (Wortart) VALUES (N'Präposition');
