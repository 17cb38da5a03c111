-- Stand-in for the central server's data: the plainest seed that lets every job of the handheld
-- run from a fresh start. The program's config logs in as PDA01 with user U001 of office 1.

INSERT INTO office (code, compname, ceoname, addr1, addr2, telno1, compsn) VALUES
    (1, '시노보유통', '박대표', '서울특별시 중구 을지로 100', '시노보빌딩 2층', '02-1234-5678', '123-45-67890');

INSERT INTO local_user (code, name, hp, ocode) VALUES
    ('U001', '김영업', '010-1234-5678', 1);

INSERT INTO storehouse (code, name) VALUES
    (1, '본창고'),
    (2, '제2창고');

-- Buyers (part 1): two 한빛마트 stores and one with a name of its own; suppliers (part 0).
INSERT INTO customer (code, compname, ceoname, part, taxtype, compsn, telno1, faxno, hp, zipcode,
        addr1, addr2, uptae, upjong, email, memo, ocode, curn_baln_buy, curn_baln_sale, curnpoint,
        multypriceno, limitamount, dcrate) VALUES
    ('C001', '한빛마트 본점', '이한빛', 1, 2, '211-11-11111', '02-111-1111', '02-111-1112', '010-1111-1111', '04501',
        '서울특별시 중구 한빛로 1', '1층', '소매', '슈퍼마켓', 'hanbit1@example.com', '', 1, 0, 150000, 1000,
        1, 5000000, 0),
    ('C002', '한빛마트 역점', '이한빛', 1, 1, '211-11-22222', '02-111-2222', '02-111-2223', '010-1111-2222', '04502',
        '서울특별시 중구 역전로 2', '', '소매', '슈퍼마켓', 'hanbit2@example.com', '', 1, 0, 80000, 0,
        0, 3000000, 3),
    ('C003', '우리식당', '최우리', 1, 0, '311-22-33333', '02-222-3333', '', '010-2222-3333', '04503',
        '서울특별시 종로구 우리길 3', '', '음식', '한식', '', '', 1, 0, 0, 0,
        0, 1000000, 0),
    ('S001', '대한식품', '정대한', 0, 2, '411-33-44444', '031-333-4444', '031-333-4445', '010-3333-4444', '13501',
        '경기도 성남시 대한로 4', '', '제조', '음료', 'daehan@example.com', '', 1, 500000, 0, 0,
        0, 0, 0),
    ('S002', '푸른유통', '한푸른', 0, 1, '511-44-55555', '032-444-5555', '', '010-4444-5555', '21501',
        '인천광역시 남동구 푸른로 5', '', '도매', '과자', '', '', 1, 200000, 0, 0,
        0, 0, 0);

INSERT INTO pclass (code, name, plevel, fullpath, ocode) VALUES
    ('01', '음료', 0, '01', 1),
    ('0101', '탄산음료', 1, '0101', 1),
    ('02', '과자', 0, '02', 1),
    ('0201', '스낵', 1, '0201', 1);

INSERT INTO product_m (code, name, norm, unit, classcode, ccode, bcode, bcode2, packqnt, taxtype,
        hidden, bmanage, memo) VALUES
    ('P001', '콜라 500ml', '500ml', '병', '0101', 'S001', '8801000000011', '8801000000028', 20, 1, 0, 1, ''),
    ('P002', '사이다 1.5L', '1.5L', '병', '0101', 'S001', '8801000000035', '8801000000042', 12, 1, 0, 1, ''),
    ('P003', '감자칩', '60g', '봉', '0201', 'S002', '8801000000059', '8801000000066', 30, 1, 0, 1, '');

INSERT INTO product_d (pcode, ocode, baseprice, buyprice, saleprice) VALUES
    ('P001', 1, 1000, 800, 1200),
    ('P002', 1, 1800, 1500, 2200),
    ('P003', 1, 1200, 900, 1500);

INSERT INTO invn_real (pcode, ocode, scode, qnt) VALUES
    ('P001', 1, 1, 100), ('P001', 1, 2, 50),
    ('P002', 1, 1, 60), ('P002', 1, 2, 30),
    ('P003', 1, 1, 80), ('P003', 1, 2, 40);

INSERT INTO crcard (code, name, hidden) VALUES
    (1, '한빛카드', 0);

-- 한빛마트 역점 buys 콜라 at 1,000.
INSERT INTO special_price (pcode, ccode, amount) VALUES
    ('P001', 'C002', 1000);

-- Tier 1 of sale prices (part 1): 사이다 at a fixed 2,000; 한빛마트 본점 is on tier 1.
INSERT INTO multy_price (pcode, part, pseq, price, pricetype) VALUES
    ('P002', 1, 1, 2000, 0);
