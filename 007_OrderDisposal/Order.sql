-- The order database of 订单处理服务: sqlite3 /Order/Order.mdb < Order.sql
CREATE TABLE tbOrder (Dish TEXT, DishCount TEXT, Name TEXT, Phone TEXT, Email TEXT, Cell TEXT, Address TEXT, Movement TEXT, Special TEXT);
