-- chung.mdb: the common lists (SQLite, read through the Jet stand-in).
CREATE TABLE dv (ma TEXT PRIMARY KEY, noidung TEXT);
CREATE TABLE chuong (ch TEXT PRIMARY KEY, tench TEXT);
CREATE TABLE dl (ma TEXT PRIMARY KEY, noidung TEXT, ch TEXT);
CREATE VIEW vdl AS SELECT dl.ma AS ma, dl.ch AS ch, chuong.tench AS tench FROM dl INNER JOIN chuong ON dl.ch = chuong.ch;
-- Each rule is a WHERE condition over C3..C15 that picks a faulty row; its text is the message.
CREATE TABLE quitac11 (quitac TEXT);
-- The unit and the signers, read by batdau.
CREATE TABLE thongso (madonvi TEXT, tendonvi TEXT, coquan TEXT, diadanh TEXT, tenbieu TEXT,
  lapbieu TEXT, tlapbieu TEXT, lanhdao TEXT, tlanhdao TEXT);

INSERT INTO dv (ma, noidung) VALUES
  ('01', 'VKSND thành phố Phủ Lý'),
  ('02', 'VKSND huyện Duy Tiên'),
  ('03', 'VKSND huyện Kim Bảng'),
  ('50', 'Phòng thực hành quyền công tố và kiểm sát điều tra án hình sự về trật tự xã hội'),
  ('51', 'Phòng thực hành quyền công tố và kiểm sát điều tra án hình sự về kinh tế và chức vụ');

INSERT INTO chuong (ch, tench) VALUES
  ('XIV', 'Các tội xâm phạm tính mạng, sức khỏe, nhân phẩm, danh dự của con người'),
  ('XVI', 'Các tội xâm phạm sở hữu'),
  ('XX', 'Các tội phạm về ma túy');
INSERT INTO dl (ma, noidung, ch) VALUES
  ('123', 'Tội giết người', 'XIV'),
  ('134', 'Tội cố ý gây thương tích hoặc gây tổn hại cho sức khỏe của người khác', 'XIV'),
  ('173', 'Tội trộm cắp tài sản', 'XVI'),
  ('174', 'Tội lừa đảo chiếm đoạt tài sản', 'XVI'),
  ('249', 'Tội tàng trữ trái phép chất ma túy', 'XX');

INSERT INTO quitac11 (quitac) VALUES ('C4>C3'), ('C6>C5');
INSERT INTO thongso VALUES ('00', 'tỉnh Hà Nam', 'Viện kiểm sát nhân dân', 'Hà Nam',
  'THỐNG KÊ TỘI PHẠM THEO TỘI DANH', 'Người lập biểu', 'Nguyễn Văn An', 'Viện trưởng', 'Trần Văn Bình');
