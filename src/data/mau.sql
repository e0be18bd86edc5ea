-- mau.mdb: the template of a period file data\B11MMYY.t<donvi> (SQLite, read through the Jet stand-in).
CREATE TABLE tdata (id INTEGER PRIMARY KEY AUTOINCREMENT, dv TEXT, dl TEXT,
  C3 INTEGER DEFAULT 0, C4 INTEGER DEFAULT 0, C5 INTEGER DEFAULT 0, C6 INTEGER DEFAULT 0, C7 INTEGER DEFAULT 0, C8 INTEGER DEFAULT 0, C9 INTEGER DEFAULT 0, C10 INTEGER DEFAULT 0, C11 INTEGER DEFAULT 0, C12 INTEGER DEFAULT 0, C13 INTEGER DEFAULT 0, C14 INTEGER DEFAULT 0, C15 INTEGER DEFAULT 0);
CREATE TABLE hdata (id INTEGER PRIMARY KEY AUTOINCREMENT, dv TEXT, dl TEXT,
  C3 INTEGER DEFAULT 0, C4 INTEGER DEFAULT 0, C5 INTEGER DEFAULT 0, C6 INTEGER DEFAULT 0, C7 INTEGER DEFAULT 0, C8 INTEGER DEFAULT 0, C9 INTEGER DEFAULT 0, C10 INTEGER DEFAULT 0, C11 INTEGER DEFAULT 0, C12 INTEGER DEFAULT 0, C13 INTEGER DEFAULT 0, C14 INTEGER DEFAULT 0, C15 INTEGER DEFAULT 0);
-- khaithac copies select * of tdata and hdata into it: the same columns in the same order.
CREATE TABLE tongdata (id INTEGER, dv TEXT, dl TEXT,
  C3 INTEGER DEFAULT 0, C4 INTEGER DEFAULT 0, C5 INTEGER DEFAULT 0, C6 INTEGER DEFAULT 0, C7 INTEGER DEFAULT 0, C8 INTEGER DEFAULT 0, C9 INTEGER DEFAULT 0, C10 INTEGER DEFAULT 0, C11 INTEGER DEFAULT 0, C12 INTEGER DEFAULT 0, C13 INTEGER DEFAULT 0, C14 INTEGER DEFAULT 0, C15 INTEGER DEFAULT 0);
-- kiemtra inserts into it without a column list.
CREATE TABLE inloi (dv TEXT, dl TEXT, loi TEXT);
CREATE TABLE dl (ma TEXT PRIMARY KEY, noidung TEXT);
CREATE TABLE dsdv (ma TEXT PRIMARY KEY, noidung TEXT);

INSERT INTO dsdv (ma, noidung) VALUES
  ('01', 'VKSND thành phố Phủ Lý'),
  ('02', 'VKSND huyện Duy Tiên'),
  ('03', 'VKSND huyện Kim Bảng'),
  ('50', 'Phòng thực hành quyền công tố và kiểm sát điều tra án hình sự về trật tự xã hội'),
  ('51', 'Phòng thực hành quyền công tố và kiểm sát điều tra án hình sự về kinh tế và chức vụ');

INSERT INTO dl (ma, noidung) VALUES
  ('123', 'Tội giết người'),
  ('134', 'Tội cố ý gây thương tích hoặc gây tổn hại cho sức khỏe của người khác'),
  ('173', 'Tội trộm cắp tài sản'),
  ('174', 'Tội lừa đảo chiếm đoạt tài sản'),
  ('249', 'Tội tàng trữ trái phép chất ma túy');

-- One row per article: the offence name, the article code and the sums, over tdata, hdata and both.
CREATE VIEW vtinh AS SELECT dl.noidung AS cot1, t.dl AS cot2, sum(C3) AS C3, sum(C4) AS C4, sum(C5) AS C5, sum(C6) AS C6, sum(C7) AS C7, sum(C8) AS C8, sum(C9) AS C9, sum(C10) AS C10, sum(C11) AS C11, sum(C12) AS C12, sum(C13) AS C13, sum(C14) AS C14, sum(C15) AS C15
  FROM tdata AS t LEFT JOIN dl ON t.dl = dl.ma GROUP BY t.dl, dl.noidung;
CREATE VIEW vhuyen AS SELECT dl.noidung AS cot1, t.dl AS cot2, sum(C3) AS C3, sum(C4) AS C4, sum(C5) AS C5, sum(C6) AS C6, sum(C7) AS C7, sum(C8) AS C8, sum(C9) AS C9, sum(C10) AS C10, sum(C11) AS C11, sum(C12) AS C12, sum(C13) AS C13, sum(C14) AS C14, sum(C15) AS C15
  FROM hdata AS t LEFT JOIN dl ON t.dl = dl.ma GROUP BY t.dl, dl.noidung;
CREATE VIEW vhaicap AS SELECT dl.noidung AS cot1, t.dl AS cot2, sum(C3) AS C3, sum(C4) AS C4, sum(C5) AS C5, sum(C6) AS C6, sum(C7) AS C7, sum(C8) AS C8, sum(C9) AS C9, sum(C10) AS C10, sum(C11) AS C11, sum(C12) AS C12, sum(C13) AS C13, sum(C14) AS C14, sum(C15) AS C15
  FROM (SELECT * FROM tdata UNION ALL SELECT * FROM hdata) AS t LEFT JOIN dl ON t.dl = dl.ma GROUP BY t.dl, dl.noidung;
-- The units that have rows in tdata or hdata.
CREATE VIEW vdonvi AS SELECT ma, noidung FROM dsdv WHERE ma IN (SELECT dv FROM tdata UNION SELECT dv FROM hdata);
