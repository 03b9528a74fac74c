-- The database of 学生成绩信息管理系统: sqlite3 /student.mdb < student.sql
CREATE TABLE Class_Info (班号 TEXT PRIMARY KEY, 年级 TEXT, 班主任 TEXT, 教室 TEXT);
CREATE TABLE student_Info (学号 INTEGER PRIMARY KEY, 姓名 TEXT, 性别 TEXT, 班号 TEXT);
CREATE TABLE result_Info (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 考试时间 DATETIME, 学号 INTEGER, 课程编号 INTEGER, 分数 DOUBLE);
CREATE TABLE userID (用户名 TEXT COLLATE RTRIM PRIMARY KEY, 密码 TEXT);

INSERT INTO Class_Info VALUES ('101', '初一', '赵老师', '301'), ('201', '初二', '钱老师', '302');
INSERT INTO student_Info VALUES (1001, '张三', '男', '101'), (1002, '李四', '女', '101'), (1003, '王五', '男', '201');
INSERT INTO result_Info (考试时间, 学号, 课程编号, 分数) VALUES
  ('2024-01-15 00:00:00', 1001, 1, 85), ('2024-01-15 00:00:00', 1001, 2, 92.5),
  ('2024-01-15 00:00:00', 1002, 1, 78), ('2024-01-16 00:00:00', 1003, 2, 66);
INSERT INTO userID VALUES ('admin', 'admin');
