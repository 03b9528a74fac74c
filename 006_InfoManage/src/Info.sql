-- Players database of 006_InfoManage: made into Info.mdb beside the program at build (sqlite3 Info.mdb < Info.sql).
-- The forms read the fields by position; 位置 (2) is read by none.
CREATE TABLE PlayerInfo (
  球员姓名 TEXT,
  性别 TEXT,
  位置 TEXT,
  头像 INTEGER DEFAULT 1,
  所属球队 TEXT,
  手机 TEXT,
  电话 TEXT,
  个人特点 TEXT
);
INSERT INTO PlayerInfo VALUES ('张伟', '男', '前锋', 1, '北京队', '13800000001', '010-60000001', '速度快，射门准');
INSERT INTO PlayerInfo VALUES ('李强', '男', '后卫', 2, '上海队', '13800000002', '021-60000002', '防守稳健');
INSERT INTO PlayerInfo VALUES ('王芳', '女', '中场', 5, '广州队', '13800000003', '020-60000003', '传球精准');
