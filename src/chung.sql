-- chung.mdb: reference data and settings.
CREATE TABLE dv (ma TEXT, noidung TEXT, cap TEXT);
INSERT INTO dv VALUES ('T01', 'Viện kiểm sát nhân dân tỉnh', 'tdata'), ('H01', 'Viện kiểm sát nhân dân huyện Đông', 'hdata'),
  ('H02', 'Viện kiểm sát nhân dân huyện Tây', 'hdata'), ('H03', 'Viện kiểm sát nhân dân huyện Nam', 'hdata');
CREATE TABLE ch (ch TEXT, tench TEXT);
INSERT INTO ch VALUES ('XIV', 'Các tội xâm phạm tính mạng, sức khỏe, nhân phẩm, danh dự của con người'),
  ('XVI', 'Các tội xâm phạm sở hữu'), ('XX', 'Các tội phạm về ma túy');
CREATE TABLE dl (ma TEXT, noidung TEXT, ch TEXT);
INSERT INTO dl VALUES ('123', 'Tội giết người', 'XIV'), ('134', 'Tội cố ý gây thương tích', 'XIV'),
  ('173', 'Tội trộm cắp tài sản', 'XVI'), ('174', 'Tội lừa đảo chiếm đoạt tài sản', 'XVI'),
  ('249', 'Tội tàng trữ trái phép chất ma túy', 'XX');
CREATE VIEW vdl AS SELECT dl.ma, dl.ch, ch.tench FROM dl INNER JOIN ch ON dl.ch = ch.ch;
CREATE TABLE thamso (bieu TEXT, tenbieu TEXT, sltruong INTEGER, xdonvi TEXT, xtendonvi TEXT, xcoquan TEXT,
  lanhdao TEXT, tlanhdao TEXT, lapbieu TEXT, tlapbieu TEXT);
INSERT INTO thamso VALUES ('18', 'THỐNG KÊ THỤ LÝ, GIẢI QUYẾT CÁC VỤ ÁN HÌNH SỰ', 20, '01', 'tỉnh Đông Hà',
  'Viện kiểm sát nhân dân', 'VIỆN TRƯỞNG', 'Nguyễn Văn An', 'NGƯỜI LẬP BIỂU', 'Trần Thị Bình');
-- Each rule is an SQL condition that is true for a faulty row.
CREATE TABLE quytac (dk TEXT);
INSERT INTO quytac VALUES ('c3<c4'), ('c5<c6'), ('c7>c3');
