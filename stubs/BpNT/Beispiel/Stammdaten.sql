-- Beispiel-Warennummern für die programmeigene Tabelle STAMMDATEN (Warennummer und Text der Intrastat-Meldung).
INSERT INTO STAMMDATEN (ID, WARENNR, TEXT1) VALUES (1, '84713000', 'Tragbare automatische Datenverarbeitungsmaschinen; Gewicht <= 10 kg');
INSERT INTO STAMMDATEN (ID, WARENNR, TEXT1) VALUES (2, '94013000', 'Drehstühle, höhenverstellbar');
INSERT INTO STAMMDATEN (ID, WARENNR, TEXT1) VALUES (3, '94019000', 'Teile von Sitzmöbeln');
INSERT INTO STAMMDATEN (ID, WARENNR, TEXT1) VALUES (4, '61091000', 'T-Shirts und Unterhemden aus Baumwolle, aus Gewirken');
