-- Stand-in data: masters the look-ups read. Company (KAISYA) 1.
-- Classes, departments (default tax classes and 品番区分), makers, suppliers, mix-match (stores 1-3),
-- tax classes, and the 品番区分2 names (SNAME main = the department's HINKUBN).

-- Classes
INSERT INTO CLASS (KAISYA, CD, NM) VALUES (1, 1, '食品');
INSERT INTO CLASS (KAISYA, CD, NM) VALUES (1, 2, '日用雑貨');
INSERT INTO CLASS (KAISYA, CD, NM) VALUES (1, 3, '衣料品');
INSERT INTO CLASS (KAISYA, CD, NM) VALUES (1, 4, '酒類');

-- Tax classes: rate RITU1 before ZDATE, RITU2 from ZDATE on (percent); HASU 0 truncate, 1 half up, 2 up.
INSERT INTO TAXMF (KAISYA, CD, NM, RITU1, RITU2, ZDATE, HASU) VALUES (1, 1, '標準', 8, 10, 20191001, 0);
INSERT INTO TAXMF (KAISYA, CD, NM, RITU1, RITU2, ZDATE, HASU) VALUES (1, 2, '軽減', 8, 8, 20191001, 0);
INSERT INTO TAXMF (KAISYA, CD, NM, RITU1, RITU2, ZDATE, HASU) VALUES (1, 3, '非課税', 0, 0, 0, 0);

-- Departments: TAXNO selling price, TAXNO2 second selling price (eat-in for food), TAXNO_D cost;
-- HINKUBN = the 品番区分 (SNAME main 99 sub) whose names list the 品番区分2 codes (0 = none).
INSERT INTO BUMON (KAISYA, CD, NM, TAXNO, TAXNO2, TAXNO_D, HINKUBN) VALUES (1, 1, '食品', 2, 1, 2, 0);
INSERT INTO BUMON (KAISYA, CD, NM, TAXNO, TAXNO2, TAXNO_D, HINKUBN) VALUES (1, 2, '雑貨', 1, 1, 1, 2);
INSERT INTO BUMON (KAISYA, CD, NM, TAXNO, TAXNO2, TAXNO_D, HINKUBN) VALUES (1, 3, '衣料', 1, 1, 1, 1);
INSERT INTO BUMON (KAISYA, CD, NM, TAXNO, TAXNO2, TAXNO_D, HINKUBN) VALUES (1, 4, '酒類', 1, 1, 1, 0);
INSERT INTO BUMON (KAISYA, CD, NM, TAXNO, TAXNO2, TAXNO_D, HINKUBN) VALUES (1, 9, '商品券', 3, 3, 3, 0);

-- 品番区分2 names: main 1 (衣料品), main 2 (雑貨)
INSERT INTO SNAME (KAISYA, MAIN, SUB, NM) VALUES (1, 1, 1, 'トップス');
INSERT INTO SNAME (KAISYA, MAIN, SUB, NM) VALUES (1, 1, 2, 'ボトムス');
INSERT INTO SNAME (KAISYA, MAIN, SUB, NM) VALUES (1, 1, 3, 'アウター');
INSERT INTO SNAME (KAISYA, MAIN, SUB, NM) VALUES (1, 2, 1, '文具');
INSERT INTO SNAME (KAISYA, MAIN, SUB, NM) VALUES (1, 2, 2, '台所用品');

-- Makers (4901234 is the maker part of the sample JANs 4901234xxxxxx)
INSERT INTO MAKER (KAISYA, CD, NM, KANA, TNMTNO, PGMID) VALUES (1, 1, '緑園製茶', ' ', 1, 'MT1210');
INSERT INTO MAKER (KAISYA, CD, NM, KANA, TNMTNO, PGMID) VALUES (1, 2, '山本商会', ' ', 1, 'MT1210');
INSERT INTO MAKER (KAISYA, CD, NM, KANA, TNMTNO, PGMID) VALUES (1, 3, '日の出食品', ' ', 1, 'MT1210');
INSERT INTO MAKER (KAISYA, CD, NM, KANA, TNMTNO, PGMID) VALUES (1, 4901234, 'サンプル工業', ' ', 1, 'MT1210');

-- Suppliers
INSERT INTO SIIRE (KAISYA, CD, NM) VALUES (1, 1, '東京食品卸');
INSERT INTO SIIRE (KAISYA, CD, NM) VALUES (1, 2, '関東雑貨商事');
INSERT INTO SIIRE (KAISYA, CD, NM) VALUES (1, 3, '日の出フーズ');
INSERT INTO SIIRE (KAISYA, CD, NM) VALUES (1, 4, '北日本衣料');

-- Mix-match, per store
INSERT INTO MIXMT (KAISYA, TENPO, CD, NM) VALUES (1, 1, 1, 'よりどり３点５００円');
INSERT INTO MIXMT (KAISYA, TENPO, CD, NM) VALUES (1, 1, 2, '２本で３００円');
INSERT INTO MIXMT (KAISYA, TENPO, CD, NM) VALUES (1, 2, 1, 'よりどり３点５００円');
INSERT INTO MIXMT (KAISYA, TENPO, CD, NM) VALUES (1, 3, 1, '２個で２００円');
