-- 商品マスタ: Dia_商品選択.Set_Data が読む列と 削除済FLG
CREATE TABLE M_20_商品 (
    商品CD INT NOT NULL PRIMARY KEY,
    商品名 NVARCHAR(50) NOT NULL,
    略称 NVARCHAR(20),
    販売単価 FLOAT,
    商品分類CD1 INT,
    削除済FLG INT NOT NULL DEFAULT 0
);
