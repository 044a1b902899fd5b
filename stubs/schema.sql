-- Sample schema of the shop databases this tool works on, as the point-of-sale program makes them
-- before the upgrade (that program is not here). GUID values are text in braces: '{...}'.
CREATE TABLE PuntoDiVendita (id_Pdv GUID PRIMARY KEY, Descrizione TEXT, Data_creazione DATETIME);
CREATE TABLE Impostazioni (id_Pdv GUID REFERENCES PuntoDiVendita (id_Pdv), Stampante TEXT, Lingua TEXT);
CREATE TABLE Varianti (Descrizione TEXT);
CREATE TABLE AliquoteIva (Aliquota NUMERIC);
CREATE TABLE Categorie (Descrizione TEXT);
CREATE TABLE Prodotti (Descrizione TEXT);
CREATE TABLE Fidelity (Codice TEXT);
CREATE TABLE Carichi (Quantita NUMERIC);
CREATE TABLE Enumeratori (Valore INTEGER);
CREATE TABLE Lingue (Nome TEXT);
CREATE TABLE Ordini (Numero INTEGER);
CREATE TABLE Vendite (Totale NUMERIC);
CREATE TABLE ChiusureZ (Totale NUMERIC);
CREATE TABLE ScontriniCassa (Numero INTEGER);
CREATE TABLE Testate (Numero INTEGER);
