-- 105 listed products (商品001 to 商品105), more than the 101 slots that arr商品 starts with.
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 105)
INSERT INTO M_20_商品 (商品CD, 商品名, 略称, 販売単価, 商品分類CD1, 削除済FLG)
SELECT i, printf('商品%03d', i), '', 100, 1, 0 FROM n;
