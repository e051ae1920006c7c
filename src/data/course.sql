-- The course database: the outline and lessons in CourseX, and the users of the password
-- handlers. RTF columns hold Chinese text as \uN? escapes.
CREATE TABLE CourseX (
    uid INTEGER PRIMARY KEY AUTOINCREMENT,
    nParentID INTEGER NOT NULL DEFAULT 0,
    sName VARCHAR(50),
    sFullName VARCHAR(255),
    sCourseName VARCHAR(50),
    sCourseType VARCHAR(50),
    sTemplateFile VARCHAR(255),
    sPoint VARCHAR(255),
    sWeb VARCHAR(255),
    nWorkTime INTEGER DEFAULT 0,
    mTaskResult TEXT,
    mTech TEXT,
    mTemp TEXT,
    mRecordContent TEXT,
    mRecordAttach TEXT
);
CREATE TABLE Users (UserName VARCHAR(50) PRIMARY KEY, UserPassword VARCHAR(50));
CREATE TABLE SharedUsers (UserName VARCHAR(50) PRIMARY KEY, UserPassword VARCHAR(50));

INSERT INTO CourseX (uid, nParentID, sName, sFullName, sTemplateFile, sPoint, mTaskResult, mRecordAttach) VALUES
(1, 0, 'C# 程序设计', 'C# 程序设计入门', 'N', 'N',
 '{\rtf1\ansi \b C#\b0  \u31243?\u24207?\u-29762?\u-29791?\u20837?\u-27160?\u-230?\u26412?\u-29698?\u31243?\u20171?\u32461?\u-29715?\u-30208?\u30340?\u22522?\u30784?\u12290?}', 'N'),
(2, 1, '变量与数据类型', '第一课 变量与数据类型', 'N', 'N',
 '{\rtf1\ansi \u23398?\u20064?\u20219?\u21153?\u-230?\u22768?\u26126?\u19968?\u20010?\u25972?\u22411?\u21464?\u-28209?\u24182?\u-28781?\u20986?\u23427?\u30340?\u20540?\u12290?\par int i = 100;}', 'N'),
(3, 1, '条件语句', '第二课 条件语句', 'video/if.avi', 'N',
 NULL, 'video/if-key.avi'),
(4, 1, '循环语句', '第三课 循环语句', 'N', 'N',
 '{\rtf1\ansi \u23398?\u20064?\u20219?\u21153?\u-230?\u29992?\u24490?\u29615?\u27714? 1 \u21040? 100 \u30340?\u21644?\u12290?\par for (int i = 1; i <= 100; i++) \{ sum += i; \}}', 'N'),
(5, 0, 'VB.NET 窗体编程', 'VB.NET 窗体编程', 'N', 'N',
 '{\rtf1\ansi VB.NET \u31383?\u20307?\u32534?\u31243?\u-230?\u31383?\u20307?\u12289?\u25511?\u20214?\u19982?\u20107?\u20214?\u12290?}', 'N'),
(6, 5, '窗体与控件', '第一课 窗体与控件', 'N', 'N',
 '{\rtf1\ansi \u23398?\u20064?\u20219?\u21153?\u-230?\u22312?\u31383?\u20307?\u19978?\u25918?\u32622?\u19968?\u20010?\u25353?\u-27474?\u21644?\u19968?\u20010?\u25991?\u26412?\u26694?\u12290?}', 'N'),
(7, 5, '事件处理', '第二课 事件处理', 'N', 'N',
 '{\rtf1\ansi \u23398?\u20064?\u20219?\u21153?\u-230?\u21333?\u20987?\u25353?\u-27474?\u26102?\u22312?\u25991?\u26412?\u26694?\u20013?\u26174?\u31034?\u-27154?\u20505?\u-29715?\u12290?}', 'N');

INSERT INTO Users (UserName, UserPassword) VALUES ('admin', 'admin');
INSERT INTO SharedUsers (UserName, UserPassword) VALUES ('guest', 'guest');
