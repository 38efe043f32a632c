-- Schema of ActiveData_1.mdb, made when the file is missing. Text compares without trailing
-- spaces (COLLATE RTRIM), since the Excel import stores every value with one.
CREATE TABLE [Student] (
    [学号] TEXT COLLATE RTRIM, [姓名] TEXT COLLATE RTRIM, [性别] TEXT COLLATE RTRIM, [联系电话] TEXT COLLATE RTRIM,
    [民族] TEXT COLLATE RTRIM, [宿舍号] TEXT COLLATE RTRIM, [身份证号码] TEXT COLLATE RTRIM, [年级] TEXT COLLATE RTRIM,
    [专业] TEXT COLLATE RTRIM, [班级] TEXT COLLATE RTRIM, [政治面貌] TEXT COLLATE RTRIM, [家庭住址] TEXT COLLATE RTRIM,
    [邮编] TEXT COLLATE RTRIM, [家长姓名] TEXT COLLATE RTRIM, [家长联系方式] TEXT COLLATE RTRIM, [备注] TEXT COLLATE RTRIM);
CREATE TABLE [Users] ([用户名] TEXT, [密码] TEXT, [权限] INTEGER);
CREATE TABLE [OperationRecord] ([时间] DATETIME, [操作] TEXT, [用户] TEXT);
INSERT INTO [Users] VALUES ('ADMIN', 'admin', 0);
