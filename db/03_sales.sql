-- 売上（モニター明細の表 34）：伝票（１行１伝票）。プログラムが読む・絞る列だけ。
-- KUBN 伝票区分（30 入金、10 売上）、DKUBN 入金区分（SNAME MAIN 2）、DDATE 伝票日付 yyyymmdd、DATA1 金額
DROP TABLE IF EXISTS URIAGE_M, URIAGE_T;

CREATE TABLE URIAGE_T (TENPO integer NOT NULL, DENP integer NOT NULL, DDATE integer NOT NULL, KYAKU bigint NOT NULL,
                       TANTO integer NOT NULL, KUBN integer NOT NULL, DKUBN integer NOT NULL, DATA1 bigint NOT NULL,
                       MEMO1 varchar(40), PRIMARY KEY (TENPO, DENP));

-- サンプルデータ：入金伝票（KUBN 30）と、入金でない伝票（KUBN 10 売上）
INSERT INTO URIAGE_T VALUES
  (1, 101, 20260105, 1001, 1, 30, 1, 50000, '１月分'),
  (1, 102, 20260110, 1002, 1, 30, 2, 120000, NULL),
  (1, 103, 20260131, 1001, 2, 30, 3, 30000, '小切手受取'),
  (1, 104, 20260201, 1003, 2, 30, 4, 200000, '手形９０日'),
  (1, 105, 20260110, 1001, 1, 10, 0, 8000, '売上'),
  (2, 201, 20260110, 1002, 2, 30, 1, 15000, NULL),
  (2, 202, 20260301, 1003, 1, 30, 2, 70000, '３月分'),
  (2, 203, 20260131, 1003, 2, 10, 0, 4500, '売上');
