-- Sample rows for tries and tests: company 1 with two stores.
INSERT INTO TENPOMF VALUES (1, 1, '本店'), (1, 2, '駅前店');
INSERT INTO BUMONMF VALUES (1, 10, '食品', 1, 1), (1, 20, '衣料', 2, 2), (1, 30, '雑貨', 1, 1);
INSERT INTO TANTOMF VALUES (1, 1, '山田太郎', 0, 5), (1, 2, '鈴木花子', 1234, 3);
INSERT INTO SYSTMMF VALUES (1, 0, 3);
INSERT INTO MAKERMF VALUES (1, 100, '東京製菓'), (1, 200, '大阪衣料');
INSERT INTO CLASSMF VALUES (1, 1, '一般'), (1, 2, '特別');
INSERT INTO HINBANMF VALUES (1, 200, 'A-001', 'シャツ');
-- Other names: main 8 colours, 6 sizes, 3 seasons; main 999 sub 40 is the store lock of products.
INSERT INTO SNAMEMF VALUES (1, 8, 1, '赤', 0), (1, 8, 2, '青', 0), (1, 6, 1, 'Ｓ', 0), (1, 6, 2, 'Ｍ', 0),
                           (1, 3, 1, '春夏', 0), (1, 3, 2, '秋冬', 0), (1, 999, 40, '商品店舗ロック', 1);
INSERT INTO SIIREMF VALUES (1, 500, '関東商事', 0), (1, 600, '関西物産', 1);
INSERT INTO SYOHNMF (KAISYA, TENPO, CD, NAME, DKIN, DKINS, UKIN, UKINS, SIIRE, TANTO, MAKER, BUMON, URITAX)
  VALUES (1, 0, 4901234567894, 'チョコレート', 100, 110, 150, 165, 500, 1, 100, 10, 1),
         (1, 1, 4901234567894, 'チョコレート(本店)', 90, 99, 140, 154, 500, 1, 100, 10, 1),
         (1, 0, 4909876543217, 'シャツ', 1000, 1100, 2000, 2200, 600, 2, 200, 20, 2);
INSERT INTO TAXMF VALUES (1, 1, 20191001, 8, 10), (1, 2, 0, 10, 10);
INSERT INTO MSGMF VALUES
  (20, 'ファイルは出力されませんでした。'),
  (21, 'ファイル名が正しくありません。'),
  (22, 'ファイルは使用中です。'),
  (23, 'ＣＳＶファイルは使用中です。'),
  (24, '印刷中です。'),
  (25, '印刷を終了しました。'),
  (26, 'ＣＳＶファイルの書出し先を指定してください。'),
  (27, 'ＣＳＶファイルを書き出しました。'),
  (28, 'ＰＤＦファイルの書出し先を指定してください。'),
  (29, 'ＰＤＦファイルを書き出します。'),
  (90, '画面定義ファイルが正しくありません。');
INSERT INTO PRINTSEQ VALUES (1, 0);
