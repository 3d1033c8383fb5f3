' Three menu handlers each rewrite the stored column layout for 送货单 (header) and 送货单明细 (detail)
' rows in 自定义字段对应表, then set five 系统配置 entries. Each one runs the same sequence: header updates,
' detail updates, the ChangeColumn3, ChangeColumn5 and ChangeColumn calls, the 系统配置 writes, and
' finally ChangeproductFilde. They differ only in the captions, visibility flags and widths they
' write and in the values given to 系统配置 entries 16 and 25. Choosing one handler and then another
' fully replaces the first one's values, because every handler writes the same set of rows.
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the 图文印务 layout. Only this handler writes '1' to 系统配置 entries 16 and 25, and only
    ''' this one shows 平方数 and 总平方数 under other captions.
    ''' </summary>
    Private Sub 图文印务ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 图文印务ToolStripMenuItem.Click
        ' If any step throws, the Catch ends the handler at that step and shows the error message.
        ' Statements already sent stay applied, so the stored layout can end up partly switched.
        Try
            ' Each update matches one row by 表名 plus 字段名. Most set 转换后列名 to the 字段名 itself, so
            ' only the visible caption and the 是否显示 flag ('1' shown, '0' hidden) change between
            ' presets. An UPDATE that matches no row affects nothing at the SQL level.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1' where 表名='送货单' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单据号码',是否显示='1' where 表名='送货单' and 字段名='单据号码'")
            ' The caption can differ from the stored field. Here the row with 字段名 单据日期 is
            ' captioned 开单日期, and all three handlers use that caption.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='开单日期',是否显示='1' where 表名='送货单' and 字段名='单据日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='付款类型',是否显示='1' where 表名='送货单' and 字段名='付款类型'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系地址',是否显示='1' where 表名='送货单' and 字段名='联系地址'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系电话',是否显示='1' where 表名='送货单' and 字段名='联系电话'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系人',是否显示='1' where 表名='送货单' and 字段名='联系人'")
            ' 付款人名称 is captioned 客户名称 here and in 电脑销售, but 姓名 in 培训教育收费.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='客户名称',是否显示='1' where 表名='送货单' and 字段名='付款人名称'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货日期',是否显示='1' where 表名='送货单' and 字段名='送货日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='记帐人',是否显示='1' where 表名='送货单' and 字段名='记帐人'")
            ' 复核人, 出纳 and 会计 are hidden in this preset and in 电脑销售. 培训教育收费 shows all three.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='复核人',是否显示='0' where 表名='送货单' and 字段名='复核人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='经手人',是否显示='1' where 表名='送货单' and 字段名='经手人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='收款人',是否显示='1' where 表名='送货单' and 字段名='收款人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='出纳',是否显示='0' where 表名='送货单' and 字段名='出纳'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='会计',是否显示='0' where 表名='送货单' and 字段名='会计'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1' where 表名='送货单' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货方式',是否显示='1' where 表名='送货单' and 字段名='送货方式'")
            ' 自定义1 to 自定义5 keep their own names as captions and are hidden. 培训教育收费 is the only
            ' preset that renames and shows them.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义5',是否显示='0' where 表名='送货单' and 字段名='自定义5'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义4',是否显示='0' where 表名='送货单' and 字段名='自定义4'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义3',是否显示='0' where 表名='送货单' and 字段名='自定义3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义2',是否显示='0' where 表名='送货单' and 字段名='自定义2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义1',是否显示='0' where 表名='送货单' and 字段名='自定义1'")

            ' Detail rows also get 字段顺序 and 宽度. The orders run 0 to 26 with one value per field
            ' and no gaps. Widths are 80 unless raised, for example 货号 at 102 and 品名 at 193.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='货号',是否显示='1',字段顺序='0',宽度='102' where 表名='送货单明细' and 字段名='货号'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='条码',是否显示='0',字段顺序='1',宽度='80' where 表名='送货单明细' and 字段名='条码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='规格',是否显示='1',字段顺序='2',宽度='80' where 表名='送货单明细' and 字段名='规格'")
            ' 品名 is shown under the caption 项目名称 and is the widest detail column, at 193.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='项目名称',是否显示='1',字段顺序='3',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='重量',是否显示='0',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='重量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='颜色',是否显示='0',字段顺序='5',宽度='80' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='批次',是否显示='0',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='7',宽度='80' where 表名='送货单明细' and 字段名='单位'")
            ' 平方数 is shown as 'P数/页' at order 8, and 总平方数 below is shown as '合计' at order 11. The
            ' other two presets hide both fields under their own names.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='P数/页',是否显示='1',字段顺序='8',宽度='80' where 表名='送货单明细' and 字段名='平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='数量',是否显示='1',字段顺序='9',宽度='80' where 表名='送货单明细' and 字段名='数量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单价',是否显示='1',字段顺序='10',宽度='80' where 表名='送货单明细' and 字段名='单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='合计',是否显示='1',字段顺序='11',宽度='80' where 表名='送货单明细' and 字段名='总平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1',字段顺序='12',宽度='80' where 表名='送货单明细' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工单价',是否显示='0',字段顺序='13',宽度='80' where 表名='送货单明细' and 字段名='加工单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工金额',是否显示='0',字段顺序='14',宽度='80' where 表名='送货单明细' and 字段名='加工金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='其它费用',是否显示='0',字段顺序='15',宽度='80' where 表名='送货单明细' and 字段名='其它费用'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税率',是否显示='0',字段顺序='16',宽度='80' where 表名='送货单明细' and 字段名='税率'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税额',是否显示='0',字段顺序='17',宽度='80' where 表名='送货单明细' and 字段名='税额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总金额',是否显示='0',字段顺序='18',宽度='80' where 表名='送货单明细' and 字段名='总金额'")
            ' 折扣 and 折后金额 stay hidden here, unlike in 电脑销售.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折扣',是否显示='0',字段顺序='19',宽度='80' where 表名='送货单明细' and 字段名='折扣'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='让利',是否显示='0',字段顺序='20',宽度='80' where 表名='送货单明细' and 字段名='让利'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折后金额',是否显示='0',字段顺序='21',宽度='80' where 表名='送货单明细' and 字段名='折后金额'")
            ' 备注 is the last visible detail column, at order 22. 备注1 to 备注4 fill orders 23 to 26
            ' and are hidden.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1',字段顺序='22',宽度='80' where 表名='送货单明细' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注1',是否显示='0',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='备注1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注3',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注4',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注4'")
            ' These three calls run only after every 自定义字段对应表 row for both tables has been
            ' written. They receive the table names, and ChangeColumn5 also receives
            ' DataGridView5. The 系统配置 writes come after them.
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
            ChangeColumn("送货单")
            ' 编号 is built by concatenating an integer literal, so the statement becomes "update
            ' 系统配置 set 项值='1' where 编号=16". The value 项值 is written as the quoted string '1' or
            ' '0'. Every handler writes the same five entries: 16, 25, 26, 29 and 32.
            objdb.mycmd("update 系统配置 set 项值='1' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='1' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")
            ' This is the last step, after both the field layout and the 系统配置 entries have been
            ' written.
            ChangeproductFilde()
        Catch ex As Exception
            ' The handler only shows the text of the exception and then returns normally. Nothing
            ' is rolled back or retried.
            MessageBox.Show(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Applies the 培训教育收费 layout. This preset shows the most header fields: it renames 付款类型, 付款人名称,
    ''' 送货方式 and 自定义1 to 自定义4, shows 复核人, 出纳 and 会计, and hides only 送货日期. It sets all five 系统配置
    ''' entries to '0'.
    ''' </summary>
    Private Sub 培训教育收费ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 培训教育收费ToolStripMenuItem.Click

        Try
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1' where 表名='送货单' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单据号码',是否显示='1' where 表名='送货单' and 字段名='单据号码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='开单日期',是否显示='1' where 表名='送货单' and 字段名='单据日期'")
            ' 付款类型 is captioned 交款类型 only in this preset.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='交款类型',是否显示='1' where 表名='送货单' and 字段名='付款类型'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系地址',是否显示='1' where 表名='送货单' and 字段名='联系地址'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系电话',是否显示='1' where 表名='送货单' and 字段名='联系电话'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系人',是否显示='1' where 表名='送货单' and 字段名='联系人'")
            ' The payer field 付款人名称 is captioned 姓名 instead of 客户名称.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='姓名',是否显示='1' where 表名='送货单' and 字段名='付款人名称'")
            ' 送货日期 is hidden only in this preset. The other two show it.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货日期',是否显示='0' where 表名='送货单' and 字段名='送货日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='记帐人',是否显示='1' where 表名='送货单' and 字段名='记帐人'")
            ' 复核人, 出纳 and 会计 are all shown here with 是否显示 '1', where the other presets hide them.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='复核人',是否显示='1' where 表名='送货单' and 字段名='复核人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='经手人',是否显示='1' where 表名='送货单' and 字段名='经手人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='收款人',是否显示='1' where 表名='送货单' and 字段名='收款人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='出纳',是否显示='1' where 表名='送货单' and 字段名='出纳'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='会计',是否显示='1' where 表名='送货单' and 字段名='会计'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1' where 表名='送货单' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            ' 送货方式 keeps its stored field but is captioned 类别.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='类别',是否显示='1' where 表名='送货单' and 字段名='送货方式'")
            ' 自定义5 is shown here under its own name, while 自定义1 to 自定义4 below get new captions.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义5',是否显示='1' where 表名='送货单' and 字段名='自定义5'")
            ' 自定义4 to 自定义1 are shown as 专业, 层次, 学年 and 学号 respectively. In the other presets they
            ' are hidden under their own names.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='专业',是否显示='1' where 表名='送货单' and 字段名='自定义4'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='层次',是否显示='1' where 表名='送货单' and 字段名='自定义3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='学年',是否显示='1' where 表名='送货单' and 字段名='自定义2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='学号',是否显示='1' where 表名='送货单' and 字段名='自定义1'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='货号',是否显示='1',字段顺序='0',宽度='102' where 表名='送货单明细' and 字段名='货号'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='条码',是否显示='0',字段顺序='1',宽度='80' where 表名='送货单明细' and 字段名='条码'")
            ' 规格 is captioned 收费标准 and widened from 80 to 102, matching 货号.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='收费标准',是否显示='1',字段顺序='2',宽度='102' where 表名='送货单明细' and 字段名='规格'")
            ' 品名 is captioned 收费项目 and keeps the 193 width used by every preset.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='收费项目',是否显示='1',字段顺序='3',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='重量',是否显示='0',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='重量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='颜色',是否显示='0',字段顺序='5',宽度='80' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='批次',是否显示='0',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='7',宽度='80' where 表名='送货单明细' and 字段名='单位'")
            ' 平方数 and 总平方数 are hidden here under their own names. They keep orders 8 and 11, so
            ' the order sequence stays contiguous.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='平方数',是否显示='0',字段顺序='8',宽度='80' where 表名='送货单明细' and 字段名='平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='数量',是否显示='1',字段顺序='9',宽度='80' where 表名='送货单明细' and 字段名='数量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单价',是否显示='1',字段顺序='10',宽度='80' where 表名='送货单明细' and 字段名='单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总平方数',是否显示='0',字段顺序='11',宽度='80' where 表名='送货单明细' and 字段名='总平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1',字段顺序='12',宽度='80' where 表名='送货单明细' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工单价',是否显示='0',字段顺序='13',宽度='80' where 表名='送货单明细' and 字段名='加工单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工金额',是否显示='0',字段顺序='14',宽度='80' where 表名='送货单明细' and 字段名='加工金额'")
            ' 其它费用 is shown as 代收款项 at width 102. This is the only preset that makes it visible.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='代收款项',是否显示='1',字段顺序='15',宽度='102' where 表名='送货单明细' and 字段名='其它费用'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税率',是否显示='0',字段顺序='16',宽度='80' where 表名='送货单明细' and 字段名='税率'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税额',是否显示='0',字段顺序='17',宽度='80' where 表名='送货单明细' and 字段名='税额'")
            ' 总金额 is visible only in this preset, still at order 18.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总金额',是否显示='1',字段顺序='18',宽度='80' where 表名='送货单明细' and 字段名='总金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折扣',是否显示='0',字段顺序='19',宽度='80' where 表名='送货单明细' and 字段名='折扣'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='让利',是否显示='0',字段顺序='20',宽度='80' where 表名='送货单明细' and 字段名='让利'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折后金额',是否显示='0',字段顺序='21',宽度='80' where 表名='送货单明细' and 字段名='折后金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1',字段顺序='22',宽度='80' where 表名='送货单明细' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注1',是否显示='0',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='备注1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注3',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注4',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注4'")
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
            ChangeColumn("送货单")
            ' All five entries are set to '0', as in 电脑销售. Switching away from 图文印务 therefore
            ' clears the '1' values it left in 16 and 25.
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")
            ' This runs after the 系统配置 writes, as in the other handlers.
            ChangeproductFilde()
        Catch ex As Exception
            ' Any failure ends the handler with a message. Rows written before the failing
            ' statement keep this preset's values.
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Applies the 电脑销售 layout. Its header rows match 图文印务 exactly. It differs in the detail rows,
    ''' where 品名 keeps its own caption, 平方数 and 总平方数 are hidden, and 折扣 and 折后金额 are shown. It also
    ''' differs in 系统配置, where all five entries are set to '0'.
    ''' </summary>
    Private Sub 电脑销售ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 电脑销售ToolStripMenuItem.Click
        Try
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1' where 表名='送货单' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单据号码',是否显示='1' where 表名='送货单' and 字段名='单据号码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='开单日期',是否显示='1' where 表名='送货单' and 字段名='单据日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='付款类型',是否显示='1' where 表名='送货单' and 字段名='付款类型'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系地址',是否显示='1' where 表名='送货单' and 字段名='联系地址'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系电话',是否显示='1' where 表名='送货单' and 字段名='联系电话'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系人',是否显示='1' where 表名='送货单' and 字段名='联系人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='客户名称',是否显示='1' where 表名='送货单' and 字段名='付款人名称'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货日期',是否显示='1' where 表名='送货单' and 字段名='送货日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='记帐人',是否显示='1' where 表名='送货单' and 字段名='记帐人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='复核人',是否显示='0' where 表名='送货单' and 字段名='复核人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='经手人',是否显示='1' where 表名='送货单' and 字段名='经手人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='收款人',是否显示='1' where 表名='送货单' and 字段名='收款人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='出纳',是否显示='0' where 表名='送货单' and 字段名='出纳'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='会计',是否显示='0' where 表名='送货单' and 字段名='会计'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1' where 表名='送货单' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货方式',是否显示='1' where 表名='送货单' and 字段名='送货方式'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义5',是否显示='0' where 表名='送货单' and 字段名='自定义5'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义4',是否显示='0' where 表名='送货单' and 字段名='自定义4'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义3',是否显示='0' where 表名='送货单' and 字段名='自定义3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义2',是否显示='0' where 表名='送货单' and 字段名='自定义2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义1',是否显示='0' where 表名='送货单' and 字段名='自定义1'")

            objdb.mycmd("update 自定义字段对应表 set 转换后列名='货号',是否显示='1',字段顺序='0',宽度='102' where 表名='送货单明细' and 字段名='货号'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='条码',是否显示='0',字段顺序='1',宽度='80' where 表名='送货单明细' and 字段名='条码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='规格',是否显示='1',字段顺序='2',宽度='80' where 表名='送货单明细' and 字段名='规格'")
            ' 品名 keeps its own name as its caption, where the other presets rename it. It is still
            ' 193 wide.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='品名',是否显示='1',字段顺序='3',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='重量',是否显示='0',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='重量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='颜色',是否显示='0',字段顺序='5',宽度='80' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='批次',是否显示='0',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='7',宽度='80' where 表名='送货单明细' and 字段名='单位'")
            ' Hiding 平方数 here and 总平方数 below matches 培训教育收费, not 图文印务.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='平方数',是否显示='0',字段顺序='8',宽度='80' where 表名='送货单明细' and 字段名='平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='数量',是否显示='1',字段顺序='9',宽度='80' where 表名='送货单明细' and 字段名='数量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单价',是否显示='1',字段顺序='10',宽度='80' where 表名='送货单明细' and 字段名='单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总平方数',是否显示='0',字段顺序='11',宽度='80' where 表名='送货单明细' and 字段名='总平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1',字段顺序='12',宽度='80' where 表名='送货单明细' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工单价',是否显示='0',字段顺序='13',宽度='80' where 表名='送货单明细' and 字段名='加工单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工金额',是否显示='0',字段顺序='14',宽度='80' where 表名='送货单明细' and 字段名='加工金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='其它费用',是否显示='0',字段顺序='15',宽度='80' where 表名='送货单明细' and 字段名='其它费用'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税率',是否显示='0',字段顺序='16',宽度='80' where 表名='送货单明细' and 字段名='税率'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税额',是否显示='0',字段顺序='17',宽度='80' where 表名='送货单明细' and 字段名='税额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总金额',是否显示='0',字段顺序='18',宽度='80' where 表名='送货单明细' and 字段名='总金额'")
            ' 折扣 is visible only in this preset.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折扣',是否显示='1',字段顺序='19',宽度='80' where 表名='送货单明细' and 字段名='折扣'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='让利',是否显示='0',字段顺序='20',宽度='80' where 表名='送货单明细' and 字段名='让利'")
            ' 折后金额 is shown and widened to 120. 备注 below is also widened to 120, where the other
            ' presets leave both at 80.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折后金额',是否显示='1',字段顺序='21',宽度='120' where 表名='送货单明细' and 字段名='折后金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1',字段顺序='22',宽度='120' where 表名='送货单明细' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注1',是否显示='0',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='备注1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注3',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注4',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注4'")
            ' The same three layout calls run in the same order as in the other handlers, after
            ' all field rows are written.
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
            ChangeColumn("送货单")
            ' Every entry is '0', the same values 培训教育收费 writes.
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")
            ' This runs last, after the 系统配置 entries are updated.
            ChangeproductFilde()
        Catch ex As Exception
            ' The message shows the text of the exception. Statements already executed keep their
            ' new values.
            MessageBox.Show(ex.Message)

        End Try
    End Sub
End Class
