-- PrintWin database (data\printwin.dll): tables and rows the program needs, SQLite dialect.
-- 系统设置
CREATE TABLE 系统配置 (编号 INTEGER PRIMARY KEY, 配置项 TEXT, 项值 TEXT, 说明 TEXT);
CREATE TABLE 自定义字段对应表 (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 表名 TEXT, 字段名 TEXT, 转换后列名 TEXT, 是否显示 TEXT DEFAULT '1', 字段顺序 INTEGER DEFAULT 0, 宽度 INTEGER DEFAULT 80);
CREATE TABLE 企业资料 (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 公司名称 TEXT, 英文名称 TEXT, 地址 TEXT, 电话 TEXT, 传真 TEXT, 开户银行 TEXT, 银行帐号 TEXT, 户名 TEXT, 公司描述 TEXT, 税号 TEXT, 购买日期 TEXT, 邮编 TEXT, 联系人 TEXT, 公司网址 TEXT, 电子邮件 TEXT, 手机 TEXT, qq号码 TEXT, logo BLOB, 授权号 TEXT, 注册码 TEXT, 使用日期 TEXT, 是否注册报表 TEXT DEFAULT '0');
CREATE TABLE 系统用户 (用户编号 INTEGER PRIMARY KEY AUTOINCREMENT, 用户名 TEXT, 是否默认 TEXT DEFAULT '0');
CREATE TABLE 权限清单 (权限序号 INTEGER PRIMARY KEY AUTOINCREMENT, 用户 TEXT, 部门 TEXT, 权限名称 TEXT);
CREATE TABLE 操作日志 (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 登陆名 TEXT, 操作内容 TEXT, 操作时间 TEXT, 系统日志 TEXT, 操作模块 TEXT, 备注 TEXT, IP TEXT, 操作系统 TEXT);
-- 商品、客户、寄件人
CREATE TABLE 商品清单 (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 货号 TEXT, 条码 TEXT, 拼音编码 TEXT, 品名 TEXT, 规格 TEXT, 单位 TEXT, 产地 TEXT, 类别 TEXT, 颜色 TEXT, 尺寸 TEXT, 重量 TEXT, 保质期 TEXT, 批次 TEXT, 许可证 TEXT, 执行标准 TEXT, 进货价 REAL DEFAULT 0, 销售价 REAL DEFAULT 0, 含税售价 REAL DEFAULT 0, 最低售价 REAL DEFAULT 0, 最高售价 REAL DEFAULT 0, 会员价 REAL DEFAULT 0, 税率 REAL DEFAULT 0, 折扣 REAL DEFAULT 100, 期初库存 REAL DEFAULT 0, 库存数量 REAL DEFAULT 0, 自定义1 TEXT, 自定义2 TEXT, 自定义3 TEXT, 自定义4 TEXT, 自定义5 TEXT, 图像 BLOB, 备注 TEXT, 上货时间 TEXT, 等级 TEXT, 成份 TEXT, 生产厂家 TEXT, 库存位置 TEXT, 款号 TEXT, 是否赠品 TEXT DEFAULT '0', 品牌 TEXT);
CREATE TABLE 客户资料 (客户编号 INTEGER PRIMARY KEY AUTOINCREMENT, 客户编码 TEXT, 单位名称 TEXT, 姓名 TEXT, 省份 TEXT, 县市 TEXT, 区镇 TEXT, 地址 TEXT, 手机 TEXT, 电话 TEXT, 邮编 TEXT, 国家 TEXT, 旺旺ID TEXT, 电子邮件 TEXT, 支付宝 TEXT, qq TEXT, 拼音编码 TEXT, 税号 TEXT, 类别 TEXT, 客户等级 TEXT, 折扣 TEXT, 备注 TEXT, 自定义1 TEXT, 自定义2 TEXT, 自定义3 TEXT, 自定义4 TEXT, 自定义5 TEXT, 是否默认 TEXT DEFAULT '0');
CREATE TABLE 寄件人 (用户编号 INTEGER PRIMARY KEY AUTOINCREMENT, 单位名称 TEXT, 姓名 TEXT, 省份 TEXT, 县市 TEXT, 区镇 TEXT, 地址 TEXT, 手机 TEXT, 电话 TEXT, 邮编 TEXT, 国家 TEXT, 证件号 TEXT, 是否默认 TEXT DEFAULT '0');
-- 收款收据\送货单
CREATE TABLE 收款收据 (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 模板名称 TEXT, 单据号码 TEXT, 单据日期 TEXT, 付款类型 TEXT, 付款人名称 TEXT, 联系人 TEXT, 联系电话 TEXT, 联系地址 TEXT, 备注 TEXT, 摘要 TEXT, 会计 TEXT, 出纳 TEXT, 收款人 TEXT, 经手人 TEXT, 复核人 TEXT, 记帐人 TEXT, 金额 REAL DEFAULT 0, 自定义1 TEXT, 自定义2 TEXT, 自定义3 TEXT, 自定义4 TEXT, 自定义5 TEXT, 送货方式 TEXT, 送货日期 TEXT, 业务员 TEXT, 应收金额 REAL DEFAULT 0, 实收金额 REAL DEFAULT 0, 找零金额 REAL DEFAULT 0, 打印时间 TEXT, 打印人 TEXT, 审核人 TEXT, 审核时间 TEXT, 收款时间 TEXT, 收款状态 TEXT);
CREATE TABLE 收据明细 (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 单据编号 INTEGER, 货号 TEXT, 条码 TEXT, 规格 TEXT, 单位 TEXT, 颜色 TEXT, 批次 TEXT, 重量 TEXT, 平方数 REAL, 数量 REAL DEFAULT 0, 总平方数 REAL, 单价 REAL DEFAULT 0, 金额 REAL DEFAULT 0, 加工单价 REAL, 加工金额 REAL, 其它费用 REAL, 税率 REAL, 税额 REAL, 总金额 REAL, 折扣 REAL, 折后金额 REAL, 让利 REAL, 备注 TEXT, 备注1 TEXT, 备注2 TEXT, 备注3 TEXT, 备注4 TEXT, 备注5 TEXT, 备注6 TEXT, 备注7 TEXT, 备注8 TEXT, 备注9 TEXT, 备注10 TEXT);
CREATE TABLE 收据导入配置 (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 模板名称 TEXT, 是否默认 TEXT COLLATE NOCASE, 导入文件 TEXT, 文件格式 TEXT, 分隔符 TEXT, 为空时结尾 TEXT, 单据编号 TEXT, 单据模板 TEXT, 单据号码 TEXT, 单据日期 TEXT, 付款类型 TEXT, 付款人名称 TEXT, 联系人 TEXT, 联系电话 TEXT, 联系地址 TEXT, 备注 TEXT, 摘要 TEXT, 会计 TEXT, 出纳 TEXT, 收款人 TEXT, 经手人 TEXT, 复核人 TEXT, 记帐人 TEXT, 金额 TEXT, 自定义1 TEXT, 自定义2 TEXT, 自定义3 TEXT, 自定义4 TEXT, 自定义5 TEXT, 送货方式 TEXT, 送货日期 TEXT, 业务员 TEXT, 应收金额 TEXT, 实收金额 TEXT, 找零金额 TEXT, 打印时间 TEXT, 打印人 TEXT, 审核人 TEXT, 审核时间 TEXT, 收款时间 TEXT, 收款状态 TEXT);
-- 应收款明细表 / 应收款汇总: the bills of 收款收据 as receivables (one row a bill / a customer), as Access's
-- saved queries were; 收款单 writes 已收金额 back to the bill, its 应收款汇总 postings follow from the bills.
CREATE VIEW 应收款明细表 AS SELECT 编号, 单据日期, (SELECT 客户编码 FROM 客户资料 WHERE 单位名称 = 付款人名称 LIMIT 1) AS 客户编号, 付款人名称 AS 客户名称, 应收金额, 打印时间, 打印人, 单据日期 AS 生成应收日期, 单据号码 AS 出库单号, 应收金额 AS 税价合计, 实收金额 AS 已收金额, CASE WHEN 收款状态 = '已收' OR 实收金额 >= 应收金额 THEN '1' ELSE '0' END AS 是否收清, NULL AS 收款单号, 备注, 应收金额 - 实收金额 AS 来往金额 FROM 收款收据;
CREATE TRIGGER 应收款明细表修改 INSTEAD OF UPDATE ON 应收款明细表 BEGIN UPDATE 收款收据 SET 打印时间 = NEW.打印时间, 打印人 = NEW.打印人, 实收金额 = NEW.已收金额, 备注 = NEW.备注, 收款状态 = CASE WHEN NEW.是否收清 = '1' THEN '已收' ELSE 收款状态 END WHERE 编号 = OLD.编号; END;
CREATE TRIGGER 应收款明细表删除 INSTEAD OF DELETE ON 应收款明细表 BEGIN DELETE FROM 收款收据 WHERE 编号 = OLD.编号; END;
CREATE VIEW 应收款汇总 AS SELECT MAX(编号) AS 编号, 客户编号, 客户名称, MAX(单据日期) AS 单据日期, SUM(来往金额) AS 来往金额 FROM 应收款明细表 GROUP BY 客户名称;
CREATE TRIGGER 应收款汇总新增 INSTEAD OF INSERT ON 应收款汇总 BEGIN SELECT 0; END;
CREATE TRIGGER 应收款汇总修改 INSTEAD OF UPDATE ON 应收款汇总 BEGIN SELECT 0; END;
CREATE TABLE 客户往来帐务明细 (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 客户编号 TEXT, 客户名称 TEXT, 单据日期 TEXT, 单据号码 TEXT, 发生类型 TEXT, 发生方式 TEXT, 操作员 TEXT, 上次金额 REAL DEFAULT 0, 发生金额 REAL DEFAULT 0, 结余金额 REAL DEFAULT 0, 备注 TEXT);
-- 快递单
CREATE TABLE 快递单主表 (快递单编号 INTEGER PRIMARY KEY AUTOINCREMENT, 运单号 TEXT, 寄件人编号 INTEGER, 收件人编号 INTEGER, 订单编号 TEXT, 买家ID TEXT, 采集明细编号 TEXT, 出库单编号 TEXT, 单据生成时间 TEXT, 创建用户编号 TEXT, 快递单模板编号 TEXT, 结算方式 TEXT, 打印时间 TEXT, 是否打印 TEXT, 是否打印发货单 TEXT, 打印发货单时间 TEXT, 删除标志 TEXT, 作废标志 TEXT, 卖家备注 TEXT, 买家备注 TEXT, 数量 TEXT, 内件描述 TEXT, 打印商品名称 TEXT, 打印商品数量 TEXT, 打印发件时间 TEXT, 打印卖家备注 TEXT, 打印发件人签名 TEXT, 买家ID作为收件人单位名称 TEXT, 明细行数 TEXT, 明细总数量 TEXT, 明细总价钱 TEXT, 重量 TEXT, 快递费 TEXT, 业务员 TEXT, 证件号 TEXT, 保价金额 TEXT, 是否月结 TEXT, 月结帐号 TEXT, 体积 TEXT, 回单号 TEXT, 签回单 TEXT, 是否保价 TEXT, 是否代收货款 TEXT, 代收金额 TEXT, 包装费 TEXT, 是否文件 TEXT, 是否物品 TEXT, 是否其它 TEXT, 是否加急 TEXT, 是否非禁寄品 TEXT, 是否易碎品 TEXT, 签收短信通知 TEXT, 单位名称 TEXT, 姓名 TEXT, 省份 TEXT, 县市 TEXT, 区镇 TEXT, 地址 TEXT, 手机 TEXT, 电话 TEXT, 邮编 TEXT, 国家 TEXT);
CREATE TABLE 车位号管理 (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 车位号 TEXT, 锁定状态 TEXT DEFAULT '0', 备注 TEXT);
-- 打印模板 (rows come with the printing issue)
CREATE TABLE 收款收据模板 (模板编号 INTEGER PRIMARY KEY AUTOINCREMENT, 模板名称 TEXT, 模板路径 TEXT, 图象 BLOB, 是否显示 TEXT DEFAULT '1', 是否默认 TEXT DEFAULT '0');
CREATE TABLE 快递模板 (模板编号 INTEGER PRIMARY KEY AUTOINCREMENT, 模板名称 TEXT, 模板路径 TEXT, 图象 BLOB, 是否显示 TEXT DEFAULT '1', 是否默认 TEXT DEFAULT '0', 往下偏移 INTEGER DEFAULT 0, 往右偏移 INTEGER DEFAULT 0);
CREATE TABLE 商品清单模板 (模板编号 INTEGER PRIMARY KEY AUTOINCREMENT, 模板名称 TEXT, 模板路径 TEXT, 是否显示 TEXT DEFAULT '1', 是否默认 TEXT DEFAULT '0', 往下偏移 INTEGER DEFAULT 0, 往右偏移 INTEGER DEFAULT 0);
CREATE TABLE 发货单模板 (模板编号 INTEGER PRIMARY KEY AUTOINCREMENT, 模板名称 TEXT, 模板路径 TEXT, 图象 BLOB, 是否显示 TEXT DEFAULT '1', 是否默认 TEXT DEFAULT '0');
CREATE TABLE 支票模板 (模板编号 INTEGER PRIMARY KEY AUTOINCREMENT, 模板名称 TEXT, 模板路径 TEXT, 图象 BLOB, 是否显示 TEXT DEFAULT '1', 是否默认 TEXT DEFAULT '0');
CREATE TABLE 进帐单模板 (模板编号 INTEGER PRIMARY KEY AUTOINCREMENT, 模板名称 TEXT, 模板路径 TEXT, 图象 BLOB, 是否显示 TEXT DEFAULT '1', 是否默认 TEXT DEFAULT '0');
CREATE TABLE 业务委托书模板 (模板编号 INTEGER PRIMARY KEY AUTOINCREMENT, 模板名称 TEXT, 模板路径 TEXT, 图象 BLOB, 是否显示 TEXT DEFAULT '1', 是否默认 TEXT DEFAULT '0');
CREATE TABLE 电汇凭证模板 (模板编号 INTEGER PRIMARY KEY AUTOINCREMENT, 模板名称 TEXT, 模板路径 TEXT, 图象 BLOB, 是否显示 TEXT DEFAULT '1', 是否默认 TEXT DEFAULT '0');
-- 收款单 (SqlClient in 收款单)
CREATE TABLE 收款单主表 (编号 TEXT PRIMARY KEY, 客户编号 TEXT, 金额 REAL DEFAULT 0, 整单折扣 REAL DEFAULT 0, 实收金额 REAL DEFAULT 0, 单据日期 TEXT, 备注 TEXT, 收款银行编号 TEXT, 收款类型 TEXT, 收款方式 TEXT, 经手人编号 TEXT, 收款人编号 TEXT, 按单收款 BIT DEFAULT 0, 是否审核 BIT DEFAULT 0, 审核人 TEXT);
CREATE TABLE 收款单明细表 (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 收款单号 TEXT, 出库单号 TEXT, 收款金额 REAL DEFAULT 0, 摘要 TEXT);
CREATE TABLE 预收款明细表 (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 单号 TEXT, 生成预收日期 TEXT, 客户编号 TEXT, 预收金额 REAL DEFAULT 0, 结算方式 TEXT, 银行 TEXT, 开单人 TEXT, 收款人 TEXT, 备注 TEXT);
CREATE TABLE 银行 (银行编号 INTEGER PRIMARY KEY AUTOINCREMENT, 银行名称 TEXT, 金额 REAL DEFAULT 0);
CREATE TABLE 帐号变化历史记录 (编号 INTEGER PRIMARY KEY AUTOINCREMENT, 相关帐号编号 TEXT, 上次金额 REAL, 发生金额 REAL, 结存金额 REAL, 单据日期 TEXT, 单据编号 TEXT, 经手人 TEXT, 发生类型 TEXT, 票据号码 TEXT, 实时日期 TEXT, 摘要 TEXT);
CREATE VIEW 客户清单 AS SELECT 客户编码 AS 客户编号, 单位名称 AS 名称 FROM 客户资料;
-- SQL Server tables of database.vb, basic.vb, UserInfo and the typed adapters
CREATE TABLE t_user (t_user_id TEXT PRIMARY KEY, t_user_name TEXT, t_user_pass TEXT, t_user_type TEXT, t_user_isdelete TEXT);
CREATE TABLE t_group (t_group_id TEXT PRIMARY KEY, t_group_name TEXT, t_group_value TEXT, t_group_zone TEXT, t_group_isdelete TEXT);
CREATE TABLE t_userinfo (user_info_id INTEGER PRIMARY KEY AUTOINCREMENT, user_area TEXT, user_id TEXT, user_alias TEXT);
CREATE TABLE t_log (log_id INTEGER PRIMARY KEY AUTOINCREMENT, log_time TEXT, log_user_id TEXT, log_action TEXT, log_url TEXT, log_BillID TEXT, log_billSortID TEXT, log_hostIP TEXT, log_browser TEXT, log_OS TEXT);
CREATE TABLE t_permissions (t_per_id TEXT PRIMARY KEY, t_per_name TEXT, t_parent_id TEXT, t_per_url TEXT, orderID INTEGER, IsShow TEXT, isdelete TEXT);
CREATE TABLE t_Sort (t_per_id TEXT PRIMARY KEY, t_per_name TEXT, t_per_meno TEXT, t_par_id TEXT, t_per_isdelete TEXT);
CREATE TABLE T_product (productID TEXT PRIMARY KEY, barCode TEXT, pyCode TEXT, productName TEXT, spec TEXT, unitsID TEXT, producingArea TEXT, SortID TEXT, purchasePrice1 REAL, purchasePrice2 REAL, salePrice1 REAL, salePrice2 REAL, salePrice3 REAL, minimumPrice REAL, custom1 TEXT, custom2 TEXT, custom3 TEXT, custom4 TEXT, custom5 TEXT, color TEXT, size TEXT, weight TEXT, qualityDate TEXT, batchNum TEXT, licence TEXT, executionStandard TEXT, productImage BLOB, Meno TEXT, CreateManID TEXT, isPrivate TEXT, ZoneID TEXT);
CREATE TABLE T_stock (ProductID TEXT, Stockid TEXT, amount REAL, money REAL, unitPrice REAL, LastPurchasePrice REAL, stockUpperLimit REAL, lstockowerLimit REAL, FirstAmount REAL, FirstMoney REAL, FirstPrice REAL);
CREATE TABLE T_StockInfo (Stockid TEXT PRIMARY KEY, StockName TEXT);
CREATE TABLE T_possessProduct (productID TEXT, CompanyID TEXT);
CREATE TABLE T_columns (col_id INTEGER PRIMARY KEY AUTOINCREMENT, col_name TEXT, col_billID TEXT);
CREATE TABLE T_ColumnsVisable (col_id INTEGER, ownerID TEXT, columnsVisable TEXT);
CREATE TABLE userinfo (name TEXT, pws TEXT);
CREATE TABLE reginfo (computerinfo TEXT, companyname TEXT);
-- Access catalogue as frm_sql reads it
CREATE VIEW MSysObjects AS SELECT name, 1 AS type, 0 AS flags FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%';

-- Rows the program needs
INSERT INTO 系统配置 (编号, 配置项, 项值, 说明) VALUES
(1, '单号规则', '1', '单据号码：1日期+序号 2年+序号 3年月+序号 4十位序号 5 SH+序号 6 SH+年+序号 7最大号码续编 8同一客户按月 9同一模板 10同一客户；其它为自定义格式，如 YYYYMMDDN4'),
(2, '单价取值', '1', '开单单价取商品的：1销售价 2最低售价 3最高售价 4会员价 5含税价 6进货价'),
(3, '小票顶部空行', '0', '小票打印前空出的行数'),
(4, '小票左边空格', '0', '小票每行左边空出的字符数'),
(8, '小票抬头', '欢迎您光临示例商店！', '小票顶部文字'),
(9, '小票结尾', '多谢惠顾，请保留小票以便做退货之依据。', '小票底部文字'),
(10, '明细费用税额列', '1', '1隐藏加工单价、加工金额、其它费用、税率、税额、总金额 2显示'),
(11, '品名选择即加行', '1', '1选中品名后直接加入明细行'),
(12, '金额反算', '1', '修改金额时：1反算数量 其它反算单价'),
(13, '小票明细格式', '[序号][品名] [数量] [单价] [金额]', '小票明细行的格式'),
(14, '小票字体', '9', '小票字号'),
(15, '小票店名', '欢迎您光临示例商店！', '小票上的店名'),
(16, '规格参与运算', '0', '1规格(长*宽)算出平方数 0不算'),
(17, '货号规则', '1', '新商品货号：1日期+序号 2年+序号 3年月+序号 4十位序号 5 SH+序号 6 SH+年+序号；其它为自定义格式，如 YYYYMMN4'),
(25, '平方数参与金额', '0', '1平方数参与金额计算 0不参与'),
(26, '水电行数', '0', '1数量=备注1-备注2(抄表) 0不算'),
(27, '双击表头隐藏列', '1', '1双击明细表头隐藏该列 0不隐藏'),
(28, '已付未付金额', '0', '1启用送货单已付金额、未付金额运算'),
(29, '规格乘系数', '0', '1规格算出的数再乘系数(重量列) 0不乘'),
(30, '客户编号规则', '1', '客户编码：1日期+序号 2年+序号 3年月+序号 4十位序号 5 SH+序号 6 SH+年+序号；其它为自定义格式'),
(32, '布料数量合计', '0', '1数量=备注1至备注10与重量之和 0不算'),
(34, '单栏收据', '0', '1单栏收据格式'),
(37, '明细小数位数', '2', '明细行数值保留的小数位数');
INSERT INTO 自定义字段对应表 (表名, 字段名, 转换后列名, 是否显示, 字段顺序, 宽度) VALUES
('送货单','金额','金额','1',0,80),
('送货单','单据号码','单据号码','1',1,80),
('送货单','单据日期','开单日期','1',2,80),
('送货单','付款类型','付款类型','1',3,80),
('送货单','联系地址','联系地址','1',4,80),
('送货单','联系电话','联系电话','1',5,80),
('送货单','联系人','联系人','1',6,80),
('送货单','付款人名称','客户名称','1',7,80),
('送货单','送货日期','送货日期','1',8,80),
('送货单','记帐人','记帐人','1',9,80),
('送货单','复核人','复核人','0',10,80),
('送货单','经手人','经手人','1',11,80),
('送货单','收款人','收款人','1',12,80),
('送货单','出纳','出纳','0',13,80),
('送货单','会计','会计','0',14,80),
('送货单','摘要','摘要','1',15,80),
('送货单','备注','备注','1',16,80),
('送货单','送货方式','送货方式','1',17,80),
('送货单','自定义5','自定义5','0',18,80),
('送货单','自定义4','自定义4','0',19,80),
('送货单','自定义3','自定义3','0',20,80),
('送货单','自定义2','自定义2','0',21,80),
('送货单','自定义1','自定义1','0',22,80),
('送货单','业务员','业务员','1',23,80);
INSERT INTO 自定义字段对应表 (表名, 字段名, 转换后列名, 是否显示, 字段顺序, 宽度) VALUES
('送货单明细','货号','货号','1',0,102),
('送货单明细','条码','条码','0',1,80),
('送货单明细','规格','规格','1',3,120),
('送货单明细','品名','品名','1',2,193),
('送货单明细','重量','重量','0',4,80),
('送货单明细','颜色','颜色','0',5,80),
('送货单明细','批次','批次','0',6,80),
('送货单明细','单位','单位','1',7,80),
('送货单明细','平方数','平方数','0',8,80),
('送货单明细','数量','数量','1',9,80),
('送货单明细','单价','单价','1',10,80),
('送货单明细','总平方数','总平方数','0',11,80),
('送货单明细','金额','金额','1',12,80),
('送货单明细','加工单价','加工单价','0',13,80),
('送货单明细','加工金额','加工金额','0',14,80),
('送货单明细','其它费用','其它费用','0',15,80),
('送货单明细','税率','税率','0',16,80),
('送货单明细','税额','税额','0',17,80),
('送货单明细','总金额','总金额','0',18,80),
('送货单明细','折扣','折扣','0',19,80),
('送货单明细','让利','让利','0',20,80),
('送货单明细','折后金额','折后金额','0',21,80),
('送货单明细','备注','备注','1',22,120),
('送货单明细','备注1','备注1','0',23,80),
('送货单明细','备注2','备注2','0',24,80),
('送货单明细','备注3','备注3','0',25,80),
('送货单明细','备注4','备注4','0',26,80),
('送货单明细','备注5','备注5','0',27,120),
('送货单明细','备注6','备注6','0',28,80),
('送货单明细','备注7','备注7','0',29,80),
('送货单明细','备注8','备注8','0',30,80),
('送货单明细','备注9','备注9','0',31,80),
('送货单明细','备注10','备注10','0',32,80);
INSERT INTO 自定义字段对应表 (表名, 字段名, 转换后列名, 是否显示, 字段顺序, 宽度) VALUES
('送货单商品明细','编号','编号','1',0,80),
('送货单商品明细','货号','货号','1',1,80),
('送货单商品明细','条码','条码','1',2,80),
('送货单商品明细','拼音编码','拼音编码','1',3,80),
('送货单商品明细','品名','品名','1',4,80),
('送货单商品明细','规格','规格','1',5,80),
('送货单商品明细','单位','单位','1',6,80),
('送货单商品明细','产地','产地','1',7,80),
('送货单商品明细','类别','类别','1',8,80),
('送货单商品明细','颜色','颜色','1',9,80),
('送货单商品明细','尺寸','尺寸','1',10,80),
('送货单商品明细','重量','重量','1',11,80),
('送货单商品明细','保质期','保质期','1',12,80),
('送货单商品明细','批次','批次','1',13,80),
('送货单商品明细','许可证','许可证','1',14,80),
('送货单商品明细','执行标准','执行标准','1',15,80),
('送货单商品明细','进货价','进货价','1',16,80),
('送货单商品明细','最低售价','最低售价','1',17,80),
('送货单商品明细','最高售价','最高售价','1',18,80),
('送货单商品明细','会员价','会员价','1',19,80),
('送货单商品明细','销售价','销售价','1',20,80),
('送货单商品明细','自定义1','自定义1','1',21,80),
('送货单商品明细','自定义2','自定义2','1',22,80),
('送货单商品明细','自定义3','自定义3','1',23,80),
('送货单商品明细','自定义4','自定义4','1',24,80),
('送货单商品明细','自定义5','自定义5','1',25,80),
('送货单商品明细','备注','备注','1',26,80),
('送货单商品明细','上货时间','上货时间','1',27,80),
('送货单商品明细','等级','等级','1',28,80),
('送货单商品明细','成份','成份','1',29,80),
('送货单商品明细','生产厂家','生产厂家','1',30,80),
('送货单商品明细','库存位置','库存位置','1',31,80),
('送货单商品明细','库存数量','库存数量','1',32,80),
('送货单商品明细','款号','款号','1',33,80),
('送货单商品明细','是否赠品','是否赠品','1',34,80),
('送货单商品明细','品牌','品牌','1',35,80);
INSERT INTO 自定义字段对应表 (表名, 字段名, 转换后列名, 是否显示, 字段顺序, 宽度) VALUES
('商品资料','编号','编号','1',0,80),
('商品资料','货号','货号','1',1,80),
('商品资料','条码','条码','1',2,80),
('商品资料','拼音编码','拼音编码','1',3,80),
('商品资料','品名','品名','1',4,80),
('商品资料','规格','规格','1',5,80),
('商品资料','单位','单位','1',6,80),
('商品资料','产地','产地','1',7,80),
('商品资料','类别','类别','1',8,80),
('商品资料','颜色','颜色','1',9,80),
('商品资料','尺寸','尺寸','1',10,80),
('商品资料','重量','重量','1',11,80),
('商品资料','保质期','保质期','1',12,80),
('商品资料','批次','批次','1',13,80),
('商品资料','许可证','许可证','1',14,80),
('商品资料','执行标准','执行标准','1',15,80),
('商品资料','进货价','进货价','1',16,80),
('商品资料','销售价','销售价','1',17,80),
('商品资料','含税售价','含税售价','1',18,80),
('商品资料','最低售价','最低售价','1',19,80),
('商品资料','最高售价','最高售价','1',20,80),
('商品资料','会员价','会员价','1',21,80),
('商品资料','税率','税率','1',22,80),
('商品资料','折扣','折扣','1',23,80),
('商品资料','期初库存','期初库存','1',24,80),
('商品资料','库存数量','库存数量','1',25,80),
('商品资料','自定义1','自定义1','1',26,80),
('商品资料','自定义2','自定义2','1',27,80),
('商品资料','自定义3','自定义3','1',28,80),
('商品资料','自定义4','自定义4','1',29,80),
('商品资料','自定义5','自定义5','1',30,80),
('商品资料','图像','图像','1',31,80),
('商品资料','备注','备注','1',32,80),
('商品资料','上货时间','上货时间','1',33,80),
('商品资料','等级','等级','1',34,80),
('商品资料','成份','成份','1',35,80),
('商品资料','生产厂家','生产厂家','1',36,80),
('商品资料','库存位置','库存位置','1',37,80),
('商品资料','款号','款号','1',38,80),
('商品资料','是否赠品','是否赠品','1',39,80),
('商品资料','品牌','品牌','1',40,80);
INSERT INTO 自定义字段对应表 (表名, 字段名, 转换后列名, 是否显示, 字段顺序, 宽度) VALUES
('客户资料','客户编号','客户编号','1',0,80),
('客户资料','客户编码','客户编码','1',1,80),
('客户资料','单位名称','单位名称','1',2,80),
('客户资料','姓名','姓名','1',3,80),
('客户资料','省份','省份','1',4,80),
('客户资料','县市','县市','1',5,80),
('客户资料','区镇','区镇','1',6,80),
('客户资料','地址','地址','1',7,80),
('客户资料','手机','手机','1',8,80),
('客户资料','电话','电话','1',9,80),
('客户资料','邮编','邮编','1',10,80),
('客户资料','国家','国家','1',11,80),
('客户资料','旺旺ID','旺旺ID','1',12,80),
('客户资料','电子邮件','电子邮件','1',13,80),
('客户资料','支付宝','支付宝','1',14,80),
('客户资料','qq','qq','1',15,80),
('客户资料','拼音编码','拼音编码','1',16,80),
('客户资料','税号','税号','1',17,80),
('客户资料','类别','类别','1',18,80),
('客户资料','客户等级','客户等级','1',19,80),
('客户资料','折扣','折扣','1',20,80),
('客户资料','备注','备注','1',21,80),
('客户资料','自定义1','自定义1','1',22,80),
('客户资料','自定义2','自定义2','1',23,80),
('客户资料','自定义3','自定义3','1',24,80),
('客户资料','自定义4','自定义4','1',25,80),
('客户资料','自定义5','自定义5','1',26,80),
('客户资料','是否默认','是否默认','1',27,80);
INSERT INTO 自定义字段对应表 (表名, 字段名, 转换后列名, 是否显示, 字段顺序, 宽度) VALUES
('库存查询','货号','货号','1',0,80),
('库存查询','拼音编码','拼音编码','1',1,80),
('库存查询','品名','品名','1',2,80),
('库存查询','规格','规格','1',3,80),
('库存查询','类别','类别','1',4,80),
('库存查询','颜色','颜色','1',5,80),
('库存查询','尺寸','尺寸','1',6,80),
('库存查询','重量','重量','1',7,80),
('库存查询','保质期','保质期','1',8,80),
('库存查询','单位','单位','1',9,80),
('库存查询','期初数量','期初数量','1',10,80),
('库存查询','销售数量','销售数量','1',11,80),
('库存查询','结余数量','结余数量','1',12,80),
('库存查询','库存单价','库存单价','1',13,80),
('库存查询','库存金额','库存金额','1',14,80);
INSERT INTO 自定义字段对应表 (表名, 字段名, 转换后列名, 是否显示, 字段顺序, 宽度) VALUES
('送货应收情况','编号','编号','1',0,80),
('送货应收情况','单据日期','单据日期','1',1,80),
('送货应收情况','客户编号','客户编号','1',2,80),
('送货应收情况','客户名称','客户名称','1',3,80),
('送货应收情况','应收金额','应收金额','1',4,80),
('送货应收情况','打印时间','打印时间','1',5,80),
('送货应收情况','打印人','打印人','1',6,80),
('送货应收情况','生成应收日期','生成应收日期','1',7,80),
('送货应收情况','出库单号','出库单号','1',8,80),
('送货应收情况','税价合计','税价合计','1',9,80),
('送货应收情况','已收金额','已收金额','1',10,80),
('送货应收情况','是否收清','是否收清','1',11,80),
('送货应收情况','收款单号','收款单号','1',12,80),
('送货应收情况','备注','备注','1',13,80),
('送货应收情况','来往金额','来往金额','1',14,80),
('客户往来帐务明细','编号','编号','1',0,80),
('客户往来帐务明细','客户编号','客户编号','1',1,80),
('客户往来帐务明细','客户名称','客户名称','1',2,80),
('客户往来帐务明细','单据日期','单据日期','1',3,80),
('客户往来帐务明细','单据号码','单据号码','1',4,80),
('客户往来帐务明细','发生类型','发生类型','1',5,80),
('客户往来帐务明细','发生方式','发生方式','1',6,80),
('客户往来帐务明细','操作员','操作员','1',7,80),
('客户往来帐务明细','上次金额','上次金额','1',8,80),
('客户往来帐务明细','发生金额','发生金额','1',9,80),
('客户往来帐务明细','结余金额','结余金额','1',10,80),
('客户往来帐务明细','备注','备注','1',11,80),
('客户应收汇总','编号','编号','1',0,80),
('客户应收汇总','客户编号','客户编号','1',1,80),
('客户应收汇总','客户名称','客户名称','1',2,80),
('客户应收汇总','单据日期','单据日期','1',3,80),
('客户应收汇总','来往金额','来往金额','1',4,80);

INSERT INTO 企业资料 (编号, 公司名称, 地址, 电话, 购买日期, 授权号, 注册码, 是否注册报表) VALUES (1, '示例公司', '示例路1号', '000-00000000', '2024-01-01', '', '', '0');
INSERT INTO 系统用户 (用户编号, 用户名, 是否默认) VALUES (1, 'admin', '1');
INSERT INTO 银行 (银行名称, 金额) VALUES ('现金', 0);

-- 打印模板: one default template per table, the .frx files under report\ beside the exe
INSERT INTO 收款收据模板 (模板名称, 模板路径, 是否显示, 是否默认) VALUES ('收款收据', '\report\收款收据.frx', '1', '1');
INSERT INTO 快递模板 (模板名称, 模板路径, 是否显示, 是否默认, 往下偏移, 往右偏移) VALUES ('快递单', '\report\快递单.frx', '1', '1', 0, 0);
INSERT INTO 商品清单模板 (模板名称, 模板路径, 是否显示, 是否默认, 往下偏移, 往右偏移) VALUES ('商品清单', '\report\商品清单.frx', '1', '1', 0, 0);
INSERT INTO 商品清单模板 (模板名称, 模板路径, 是否显示, 是否默认, 往下偏移, 往右偏移) VALUES ('库存清单', '\report\库存清单.frx', '1', '0', 0, 0);
INSERT INTO 支票模板 (模板名称, 模板路径, 是否显示, 是否默认) VALUES ('支票', '\report\支票.frx', '1', '1');
INSERT INTO 进帐单模板 (模板名称, 模板路径, 是否显示, 是否默认) VALUES ('进帐单', '\report\进帐单.frx', '1', '1');
INSERT INTO 业务委托书模板 (模板名称, 模板路径, 是否显示, 是否默认) VALUES ('业务委托书', '\report\业务委托书.frx', '1', '1');
INSERT INTO 电汇凭证模板 (模板名称, 模板路径, 是否显示, 是否默认) VALUES ('电汇凭证', '\report\电汇凭证.frx', '1', '1');
