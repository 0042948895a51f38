-- The database of the program (selmevo.mdb): every table and column that its SQL reads or writes.
-- Numbers are REAL, dates are TEXT as the forms write them; the number or name of each record is its key.

CREATE TABLE 员工档案 (
    姓名 TEXT PRIMARY KEY,
    性别 TEXT,
    电话 TEXT,
    手机 TEXT,
    身份证 TEXT,
    地址 TEXT,
    说明 TEXT
);

CREATE TABLE 配件材料 (
    编号 TEXT PRIMARY KEY,
    名称 TEXT,
    品牌 TEXT,
    型号 TEXT,
    单位 TEXT,
    进价 REAL,
    售价 REAL,
    备注 TEXT
);

CREATE TABLE 会员信息 (
    卡号 TEXT PRIMARY KEY,
    卡类型 TEXT,
    客户名称 TEXT,
    发卡日期 TEXT,
    身份证号 TEXT,
    电话 TEXT,
    地址 TEXT,
    折扣 REAL,
    状态 TEXT,
    卡余额 REAL,
    备注 TEXT
);

CREATE TABLE 美容项目 (
    项目编号 TEXT PRIMARY KEY,
    项目名称 TEXT,
    工时 TEXT,
    标准价 REAL,
    最低价 REAL,
    计费方式 TEXT,
    保养周期 TEXT,
    备注 TEXT
);

CREATE TABLE 美容记录 (
    单号 TEXT PRIMARY KEY,
    会员卡号 TEXT,
    客户名称 TEXT,
    业务员 TEXT,
    总额 REAL,
    已收 REAL,
    日期 TEXT,
    状态 TEXT,
    说明 TEXT
);

CREATE TABLE 美容记录项目 (
    单号 TEXT,
    项目编号 TEXT,
    项目名称 TEXT,
    次数 REAL,
    单价 REAL,
    折扣 REAL,
    总额 REAL,
    计费方式 TEXT
);

CREATE TABLE 采购记录 (
    单号 TEXT PRIMARY KEY,
    供应商编号 TEXT,
    供应商名称 TEXT,
    导购员 TEXT,
    总额 REAL,
    已付 REAL,
    日期 TEXT,
    状态 TEXT,
    说明 TEXT
);

CREATE TABLE 采购配件材料 (
    单号 TEXT,
    配件编号 TEXT,
    配件名称 TEXT,
    数量 REAL,
    单价 REAL,
    总额 REAL
);

CREATE TABLE 采购退货记录 (
    单号 TEXT PRIMARY KEY,
    供应商名称 TEXT,
    退货员 TEXT,
    总额 REAL,
    已收 REAL,
    日期 TEXT,
    状态 TEXT,
    说明 TEXT
);

CREATE TABLE 采购退货配件材料 (
    单号 TEXT,
    配件编号 TEXT,
    配件名称 TEXT,
    数量 REAL,
    单价 REAL,
    总额 REAL
);

CREATE TABLE 销售记录 (
    单号 TEXT PRIMARY KEY,
    会员卡号 TEXT,
    客户名称 TEXT,
    业务员 TEXT,
    总额 REAL,
    已收 REAL,
    日期 TEXT,
    状态 TEXT,
    说明 TEXT
);

CREATE TABLE 销售记录材料 (
    单号 TEXT,
    材料编号 TEXT,
    材料名称 TEXT,
    数量 REAL,
    单价 REAL,
    金额 REAL
);

CREATE TABLE 调拨记录 (
    单号 TEXT PRIMARY KEY,
    客户名称 TEXT,
    业务员 TEXT,
    总额 REAL,
    日期 TEXT,
    状态 TEXT,
    说明 TEXT
);

CREATE TABLE 调拨记录材料 (
    单号 TEXT,
    材料编号 TEXT,
    材料名称 TEXT,
    数量 REAL,
    折扣 REAL,
    单价 REAL,
    金额 REAL
);

CREATE TABLE 财务统计 (
    项目用途 TEXT,
    金额 REAL,
    类型 TEXT,
    交易 REAL
);

-- The service lines of each order, with the date of the order.
CREATE VIEW 美容记录项目详细 AS
SELECT 美容记录项目.*, 美容记录.日期
FROM 美容记录项目 INNER JOIN 美容记录 ON 美容记录项目.单号 = 美容记录.单号;
