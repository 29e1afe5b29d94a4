-- Schema of stock2022.accdb, the database file beside the program. The build makes it from this
-- file when none is there.
CREATE TABLE product_type (
    type_id TEXT PRIMARY KEY,
    type_name TEXT
);

CREATE TABLE products (
    codeProduct TEXT PRIMARY KEY,
    idType TEXT,
    nameProduct TEXT,
    checkPoint INTEGER DEFAULT 0,
    unitProduct TEXT
);

CREATE TABLE stockDocument (
    idDoc TEXT PRIMARY KEY,
    docDate DATE,
    typeDoc TEXT,
    docRef TEXT,
    nameRef TEXT,
    detailDoc TEXT
);

-- The screens write docDate as dd/MM/yyyy text; it is kept as the date it names.
CREATE TRIGGER stockDocument_date_insert AFTER INSERT ON stockDocument
WHEN NEW.docDate LIKE '__/__/____'
BEGIN
    UPDATE stockDocument SET docDate = substr(NEW.docDate, 7, 4) || '-' || substr(NEW.docDate, 4, 2) || '-' || substr(NEW.docDate, 1, 2) WHERE rowid = NEW.rowid;
END;

CREATE TRIGGER stockDocument_date_update AFTER UPDATE OF docDate ON stockDocument
WHEN NEW.docDate LIKE '__/__/____'
BEGIN
    UPDATE stockDocument SET docDate = substr(NEW.docDate, 7, 4) || '-' || substr(NEW.docDate, 4, 2) || '-' || substr(NEW.docDate, 1, 2) WHERE rowid = NEW.rowid;
END;

CREATE TABLE stockProduct (
    idDoc TEXT,
    codeProduct TEXT,
    unitIn DOUBLE DEFAULT 0,
    unitPrice DOUBLE DEFAULT 0,
    unitOut DOUBLE DEFAULT 0
);

CREATE TABLE product (
    pro_id TEXT PRIMARY KEY,
    pro_price DOUBLE DEFAULT 0
);

-- The registration: user number and full name. The program only reads it.
CREATE TABLE register (
    UserId TEXT,
    FullName TEXT
);

INSERT INTO register (UserId, FullName) VALUES ('0000000', 'ทดลองใช้งาน');
