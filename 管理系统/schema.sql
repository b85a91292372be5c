-- Tables of 管理系统 (T-SQL for SQL Server) and the rows it needs to start: account admin (password admin) with every right.
-- Column order matters: the forms read select * columns by position.
CREATE TABLE systemys (id int IDENTITY(1,1) PRIMARY KEY, 颜色名称 nvarchar(50), mc nvarchar(50));
CREATE TABLE systembumen (id int IDENTITY(1,1) PRIMARY KEY, 部门名称 nvarchar(50));
CREATE TABLE systemckfl (id int IDENTITY(1,1) PRIMARY KEY, 仓库分类名称 nvarchar(50));
CREATE TABLE systemblmc (id int IDENTITY(1,1) PRIMARY KEY, 布料分类名称 nvarchar(50));
CREATE TABLE systemclmc (id int IDENTITY(1,1) PRIMARY KEY, 材料分类名称 nvarchar(50));
-- leixing: 0 user, 1 administrator, 2 database-settings account; a1..j4 are rights 1..40 (1 = allowed)
CREATE TABLE systemuser (id int IDENTITY(1,1) PRIMARY KEY, 用户帐号 nvarchar(50), password nvarchar(50), leixing int, time nvarchar(50), bumen nvarchar(50),
  a1 int DEFAULT 0, a2 int DEFAULT 0, a3 int DEFAULT 0, a4 int DEFAULT 0, b1 int DEFAULT 0, b2 int DEFAULT 0, b3 int DEFAULT 0, b4 int DEFAULT 0,
  c1 int DEFAULT 0, c2 int DEFAULT 0, c3 int DEFAULT 0, c4 int DEFAULT 0, d1 int DEFAULT 0, d2 int DEFAULT 0, d3 int DEFAULT 0, d4 int DEFAULT 0,
  e1 int DEFAULT 0, e2 int DEFAULT 0, e3 int DEFAULT 0, e4 int DEFAULT 0, f1 int DEFAULT 0, f2 int DEFAULT 0, f3 int DEFAULT 0, f4 int DEFAULT 0,
  g1 int DEFAULT 0, g2 int DEFAULT 0, g3 int DEFAULT 0, g4 int DEFAULT 0, h1 int DEFAULT 0, h2 int DEFAULT 0, h3 int DEFAULT 0, h4 int DEFAULT 0,
  i1 int DEFAULT 0, i2 int DEFAULT 0, i3 int DEFAULT 0, i4 int DEFAULT 0, j1 int DEFAULT 0, j2 int DEFAULT 0, j3 int DEFAULT 0, j4 int DEFAULT 0);
CREATE TABLE systemdl (username nvarchar(50), time nvarchar(50));
CREATE TABLE systemcz (username nvarchar(50), time nvarchar(50), cz nvarchar(200));
CREATE TABLE systemcls (id int PRIMARY KEY, cls int, msgbox int);
-- last issued document numbers
CREATE TABLE systembh (cgj decimal(18,0), cgt decimal(18,0), cc decimal(18,0), thk decimal(18,0), thm decimal(18,0), scd decimal(18,0));
-- materials in/out: jclx 0 purchased, 1 returned, 2 used by production (dj = 生产使用), 3 use deleted (dj = 生产删除)
CREATE TABLE systemcgjc (id int IDENTITY(1,1) PRIMARY KEY, bh nvarchar(50), ys nvarchar(50), zl decimal(18,2), gys nvarchar(50), ck nvarchar(50),
  jsr nvarchar(50), time datetime, zj decimal(18,2), bz nvarchar(200), dj nvarchar(50), jclx int);
-- cloth out/back: lx 0 shipped, 1 returned
CREATE TABLE systemcc (id int IDENTITY(1,1) PRIMARY KEY, bh nvarchar(50), bl nvarchar(50), cczl decimal(18,2), kh nvarchar(50), ck nvarchar(50),
  jsr nvarchar(50), time datetime, yanse nvarchar(50), bz nvarchar(200), lx int);
-- production orders; time is the duration in days
CREATE TABLE systemscd (id int IDENTITY(1,1) PRIMARY KEY, mc nvarchar(50), bh nvarchar(50), fzr nvarchar(50), szc nvarchar(50), yanse nvarchar(50),
  starttime datetime, endtime datetime, time int, rse decimal(18,2), zg decimal(18,2), rs decimal(18,2),
  clnum decimal(18,2), cljia decimal(18,2), cpnum decimal(18,2), cpjia decimal(18,2), zs decimal(18,2),
  cai1 nvarchar(50), caibl1 nvarchar(50), cai2 nvarchar(50), caibl2 nvarchar(50), cai3 nvarchar(50), caibl3 nvarchar(50),
  cai4 nvarchar(50), caibl4 nvarchar(50), cai5 nvarchar(50), caibl5 nvarchar(50), cai6 nvarchar(50), caibl6 nvarchar(50),
  cai7 nvarchar(50), caibl7 nvarchar(50), cai8 nvarchar(50), caibl8 nvarchar(50), cai9 nvarchar(50), caibl9 nvarchar(50), cai10 nvarchar(50), caibl10 nvarchar(50),
  bz nvarchar(200), czy nvarchar(50), zjia decimal(18,2));
-- suppliers, customers, processors
CREATE TABLE systemgyszl (id int IDENTITY(1,1) PRIMARY KEY, mc nvarchar(50), lxr nvarchar(50), dh nvarchar(50), dz nvarchar(100), bz nvarchar(200));
CREATE TABLE systemkhzl (id int IDENTITY(1,1) PRIMARY KEY, mc nvarchar(50), lxr nvarchar(50), dh nvarchar(50), dz nvarchar(100), bz nvarchar(200));
CREATE TABLE systemjgszl (id int IDENTITY(1,1) PRIMARY KEY, mc nvarchar(50), lxr nvarchar(50), dh nvarchar(50), dz nvarchar(100), bz nvarchar(200));

INSERT INTO systemuser (用户帐号, password, leixing, time, bumen,
  a1,a2,a3,a4,b1,b2,b3,b4,c1,c2,c3,c4,d1,d2,d3,d4,e1,e2,e3,e4,f1,f2,f3,f4,g1,g2,g3,g4,h1,h2,h3,h4,i1,i2,i3,i4,j1,j2,j3,j4)
  VALUES ('admin', 'admin', 1, '', '', 1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1);
INSERT INTO systembh (cgj, cgt, cc, thk, thm, scd) VALUES (0, 0, 0, 0, 0, 0);
INSERT INTO systemcls (id, cls, msgbox) VALUES (1, 0, 0);

