-- Stand-in for the central server's database: the tables and columns that the handheld's SQL
-- reads and that the server's actions (003, 004, 006, 009, 020) record. Money and quantities are
-- REAL; codes the client quotes are TEXT, codes it sends bare are INTEGER.

CREATE TABLE office (
    code INTEGER PRIMARY KEY,
    compname TEXT, ceoname TEXT, addr1 TEXT, addr2 TEXT, telno1 TEXT, compsn TEXT
);

CREATE TABLE local_user (
    code TEXT PRIMARY KEY,
    name TEXT, hp TEXT, ocode INTEGER
);

-- code is the rowid, so "SELECT code, name FROM storehouse" lists by code, and action 003's
-- 1-based place in that list maps back to a code by the same order.
CREATE TABLE storehouse (
    code INTEGER PRIMARY KEY,
    name TEXT
);

-- part: 0 매입처 (supplier), 1 매출처 (buyer), 2 both; taxtype: 0 none, 1 included, 2 added.
CREATE TABLE customer (
    code TEXT PRIMARY KEY,
    compname TEXT, ceoname TEXT,
    part INTEGER NOT NULL DEFAULT 1,
    taxtype INTEGER NOT NULL DEFAULT 0,
    compsn TEXT, telno1 TEXT, faxno TEXT, hp TEXT, zipcode TEXT, addr1 TEXT, addr2 TEXT,
    uptae TEXT, upjong TEXT, email TEXT, memo TEXT,
    ocode INTEGER,
    curn_baln_buy REAL NOT NULL DEFAULT 0,
    curn_baln_sale REAL NOT NULL DEFAULT 0,
    curnpoint REAL NOT NULL DEFAULT 0,
    multypriceno INTEGER NOT NULL DEFAULT 0,
    limitamount REAL NOT NULL DEFAULT 0,
    dcrate REAL NOT NULL DEFAULT 0
);

-- pclass: a top class has plevel 0 and a two-character fullpath; a sub class's fullpath starts
-- with its top class's.
CREATE TABLE pclass (
    code TEXT PRIMARY KEY,
    name TEXT, plevel INTEGER NOT NULL DEFAULT 0, fullpath TEXT, ocode INTEGER
);

-- bcode: piece barcode, bcode2: box barcode, packqnt: pieces in a box (내품수량),
-- ccode: main supplier (주매입처), taxtype: 0 면세, 1 과세.
CREATE TABLE product_m (
    code TEXT PRIMARY KEY,
    name TEXT, norm TEXT, unit TEXT, classcode TEXT, ccode TEXT,
    bcode TEXT, bcode2 TEXT,
    packqnt REAL NOT NULL DEFAULT 1,
    taxtype INTEGER NOT NULL DEFAULT 1,
    hidden INTEGER NOT NULL DEFAULT 0,
    bmanage INTEGER NOT NULL DEFAULT 1,
    memo TEXT
);

-- Prices per office.
CREATE TABLE product_d (
    pcode TEXT NOT NULL, ocode INTEGER NOT NULL,
    baseprice REAL NOT NULL DEFAULT 0,
    buyprice REAL NOT NULL DEFAULT 0,
    saleprice REAL NOT NULL DEFAULT 0,
    PRIMARY KEY (pcode, ocode)
);

-- Stock per office and store.
CREATE TABLE invn_real (
    pcode TEXT NOT NULL, ocode INTEGER NOT NULL, scode INTEGER NOT NULL,
    qnt REAL NOT NULL DEFAULT 0,
    PRIMARY KEY (pcode, ocode, scode)
);

CREATE TABLE special_price (
    pcode TEXT NOT NULL, ccode TEXT NOT NULL, amount REAL NOT NULL,
    PRIMARY KEY (pcode, ccode)
);

-- part: 0 purchase, 1 sale; pseq: the tier that customer.multypriceno names;
-- pricetype: 0 fixed price, 1 base plus price, 2 price percent of base.
CREATE TABLE multy_price (
    pcode TEXT NOT NULL, part INTEGER NOT NULL, pseq INTEGER NOT NULL,
    price REAL NOT NULL, pricetype INTEGER NOT NULL DEFAULT 0,
    PRIMARY KEY (pcode, part, pseq)
);

CREATE TABLE crcard (
    code INTEGER PRIMARY KEY,
    name TEXT, hidden INTEGER NOT NULL DEFAULT 0
);

-- Payments (action 006); type: 1 cash, 5 card.
CREATE TABLE receive (
    code INTEGER PRIMARY KEY AUTOINCREMENT,
    dealdate TEXT NOT NULL, ocode INTEGER, ccode TEXT NOT NULL,
    amount REAL NOT NULL, dc REAL NOT NULL, memo TEXT, type INTEGER,
    cardpart TEXT, cardcode TEXT,
    savepoint REAL NOT NULL DEFAULT 0, usepoint REAL NOT NULL DEFAULT 0,
    ucode TEXT
);

-- Stock moves (action 009): _o the source office and store, _i the target.
CREATE TABLE invn_move (
    code INTEGER PRIMARY KEY AUTOINCREMENT,
    dealdate TEXT NOT NULL,
    ocode_o INTEGER NOT NULL, scode_o INTEGER NOT NULL,
    ocode_i INTEGER NOT NULL, scode_i INTEGER NOT NULL,
    pcode TEXT NOT NULL, qnt REAL NOT NULL, price REAL NOT NULL DEFAULT 0,
    regucode TEXT
);

-- Sales and purchases (action 003), one row per slip line; code is the trade code.
CREATE TABLE sale (
    code INTEGER PRIMARY KEY AUTOINCREMENT,
    dealdate TEXT NOT NULL, ccode TEXT NOT NULL, scode INTEGER NOT NULL,
    pcode TEXT NOT NULL, pname TEXT, pnorm TEXT,
    qnt REAL NOT NULL, price REAL NOT NULL, dc REAL NOT NULL DEFAULT 0,
    amount REAL NOT NULL, tax REAL NOT NULL, total REAL NOT NULL,
    ocode INTEGER, ucode TEXT
);

CREATE TABLE buy (
    code INTEGER PRIMARY KEY AUTOINCREMENT,
    dealdate TEXT NOT NULL, ccode TEXT NOT NULL, scode INTEGER NOT NULL,
    pcode TEXT NOT NULL, pname TEXT, pnorm TEXT,
    qnt REAL NOT NULL, price REAL NOT NULL, dc REAL NOT NULL DEFAULT 0,
    amount REAL NOT NULL, tax REAL NOT NULL, total REAL NOT NULL,
    ocode INTEGER, ucode TEXT
);

-- Orders (action 004); kind: 1 수주 (from a buyer), 0 발주 (to a supplier).
CREATE TABLE ordbook_m (
    ordno INTEGER PRIMARY KEY AUTOINCREMENT,
    ccode TEXT NOT NULL, orddate TEXT NOT NULL, deldate TEXT NOT NULL,
    kind INTEGER NOT NULL, ocode INTEGER, ucode TEXT
);

-- qnt is the loose pieces, totqnt all pieces (boxes times packqnt plus qnt).
CREATE TABLE ordbook_s (
    ordno INTEGER NOT NULL REFERENCES ordbook_m (ordno) ON DELETE CASCADE,
    seq INTEGER NOT NULL,
    pcode TEXT NOT NULL, pname TEXT, pnorm TEXT,
    boxqnt REAL NOT NULL DEFAULT 0, qnt REAL NOT NULL DEFAULT 0,
    totqnt REAL NOT NULL, price REAL NOT NULL,
    PRIMARY KEY (ordno, seq)
);
