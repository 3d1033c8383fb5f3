' Three menu handlers on this form apply fixed layout presets by overwriting rows of 自定义字段对应表 and
' a few 系统配置 values. Each handler first sets the label and visibility of the 送货单 header fields. It
' then sets label, visibility, order and width for the 送货单明细 detail fields, passing every update
' string to objdb.mycmd. Each handler then calls ChangeColumn3, ChangeColumn5 with DataGridView5,
' ChangeColumn and, last of all, ChangeproductFilde. The handlers share no state of their own;
' they overwrite the same database rows, so the most recently applied preset is what those rows
' hold.
Imports System.Data.SqlClient
Imports FastReport

Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Applies the advertising preset. The header settings match the material weaving preset, and
    ''' every detail field keeps its own name as its label. This is the only one of the three
    ''' handlers that writes '1' to any 系统配置 row, and it writes those rows before the refresh calls
    ''' rather than after them.
    ''' </summary>
    Private Sub 广告制作ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles 广告制作ToolStripMenuItem.Click
        ' One Try covers every statement and its Catch shows the error message. The first failing
        ' update therefore skips all later updates and the refresh calls. Rows already written
        ' stay as they are, since no transaction is opened here.
        Try

            ' Each row is matched only by 表名 plus 字段名. Running the preset again rewrites the same
            ' values, and a field that has no matching row is updated zero times without raising
            ' an error, so a preset never creates missing rows.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1' where 表名='送货单' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单据号码',是否显示='1' where 表名='送货单' and 字段名='单据号码'")
            ' Here and for 付款人名称 the stored label differs from the field name (单据日期 is shown as
            ' 开单日期, 付款人名称 as 客户名称). Every other header field in this handler is labelled with its
            ' own name.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='开单日期',是否显示='1' where 表名='送货单' and 字段名='单据日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='付款类型',是否显示='1' where 表名='送货单' and 字段名='付款类型'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系地址',是否显示='1' where 表名='送货单' and 字段名='联系地址'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系电话',是否显示='1' where 表名='送货单' and 字段名='联系电话'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系人',是否显示='1' where 表名='送货单' and 字段名='联系人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='客户名称',是否显示='1' where 表名='送货单' and 字段名='付款人名称'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货日期',是否显示='1' where 表名='送货单' and 字段名='送货日期'")
            ' In this preset and the material preset, 记帐人 is hidden and 复核人 is shown. The mobile
            ' preset swaps these two flags.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='记帐人',是否显示='0' where 表名='送货单' and 字段名='记帐人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='复核人',是否显示='1' where 表名='送货单' and 字段名='复核人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='经手人',是否显示='1' where 表名='送货单' and 字段名='经手人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='收款人',是否显示='1' where 表名='送货单' and 字段名='收款人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='出纳',是否显示='0' where 表名='送货单' and 字段名='出纳'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='会计',是否显示='0' where 表名='送货单' and 字段名='会计'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1' where 表名='送货单' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货方式',是否显示='1' where 表名='送货单' and 字段名='送货方式'")
            ' The five 自定义 header fields keep their own names and are hidden in all three presets.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义5',是否显示='0' where 表名='送货单' and 字段名='自定义5'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义4',是否显示='0' where 表名='送货单' and 字段名='自定义4'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义3',是否显示='0' where 表名='送货单' and 字段名='自定义3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义2',是否显示='0' where 表名='送货单' and 字段名='自定义2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义1',是否显示='0' where 表名='送货单' and 字段名='自定义1'")

            '自定义字段
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='货号',是否显示='1',字段顺序='0',宽度='102' where 表名='送货单明细' and 字段名='货号'")
            ' The detail block gives every field a distinct 字段顺序 from 0 to 26, matching its
            ' position in the list. 条码 is hidden here, although the other two presets show it
            ' under a new label.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='条码',是否显示='0',字段顺序='1',宽度='80' where 表名='送货单明细' and 字段名='条码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='规格',是否显示='1',字段顺序='2',宽度='80' where 表名='送货单明细' and 字段名='规格'")
            ' 品名 gets the widest column, 193, in every preset. Adding up the shown columns in this
            ' preset gives 102+80+193+80+102+80+80+120+80+120+120+120+120+80 = 1477 across 14
            ' visible columns.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='品名',是否显示='1',字段顺序='3',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='重量',是否显示='0',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='重量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='颜色',是否显示='0',字段顺序='5',宽度='80' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='批次',是否显示='0',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='7',宽度='80' where 表名='送货单明细' and 字段名='单位'")
            ' The square-metre, processing and total columns (平方数, 总平方数, 加工单价, 加工金额, 其它费用, 总金额)
            ' are shown only by this preset. Most of them are widened to 120 here, while the other
            ' presets hide them at width 80.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='平方数',是否显示='1',字段顺序='8',宽度='102' where 表名='送货单明细' and 字段名='平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='数量',是否显示='1',字段顺序='9',宽度='80' where 表名='送货单明细' and 字段名='数量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单价',是否显示='1',字段顺序='10',宽度='80' where 表名='送货单明细' and 字段名='单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总平方数',是否显示='1',字段顺序='11',宽度='120' where 表名='送货单明细' and 字段名='总平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1',字段顺序='12',宽度='80' where 表名='送货单明细' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工单价',是否显示='1',字段顺序='13',宽度='120' where 表名='送货单明细' and 字段名='加工单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工金额',是否显示='1',字段顺序='14',宽度='120' where 表名='送货单明细' and 字段名='加工金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='其它费用',是否显示='1',字段顺序='15',宽度='120' where 表名='送货单明细' and 字段名='其它费用'")
            ' Tax, discount and the extra note fields (备注1 to 备注4) are hidden in all three
            ' presets, so only 备注 is ever visible among the note fields.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税率',是否显示='0',字段顺序='16',宽度='80' where 表名='送货单明细' and 字段名='税率'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税额',是否显示='0',字段顺序='17',宽度='80' where 表名='送货单明细' and 字段名='税额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总金额',是否显示='1',字段顺序='18',宽度='120' where 表名='送货单明细' and 字段名='总金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折扣',是否显示='0',字段顺序='19',宽度='80' where 表名='送货单明细' and 字段名='折扣'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='让利',是否显示='0',字段顺序='20',宽度='80' where 表名='送货单明细' and 字段名='让利'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折后金额',是否显示='0',字段顺序='21',宽度='80' where 表名='送货单明细' and 字段名='折后金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1',字段顺序='22',宽度='80' where 表名='送货单明细' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注1',是否显示='0',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='备注1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注3',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注4',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注4'")

            ' Each 系统配置 row is matched by 编号, which is built by string concatenation. For example,
            ' "编号=" & 16 & "" yields "... where 编号=16". This preset writes '1' to rows 16 and 25
            ' and '0' to rows 26, 29 and 32.
            objdb.mycmd("update 系统配置 set 项值='1' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='1' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")

            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")

            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")

            ' The refresh calls run only after every field-table and config update has succeeded.
            ' If any update throws, the Catch is reached first and none of these four calls run.
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
            ChangeColumn("送货单")
            ' ChangeproductFilde is the last call in all three handlers, after the three
            ' column-refresh calls.
            ChangeproductFilde()
        Catch ex As Exception
            ' Only ex.Message is shown. The update that failed is not reported, and the handler
            ' returns normally after the dialog closes.
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Applies the material weaving preset. It uses the same header settings as the advertising
    ''' preset but relabels and reorders the detail columns. The same Try/Catch rule applies: one
    ''' failure skips everything after it and its message is shown.
    ''' </summary>
    Private Sub 物料织造ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles 物料织造ToolStripMenuItem.Click
        ' The header updates below are the same statements as in the advertising preset, including
        ' the hidden 记帐人 and the shown 复核人.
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
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='记帐人',是否显示='0' where 表名='送货单' and 字段名='记帐人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='复核人',是否显示='1' where 表名='送货单' and 字段名='复核人'")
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

            '自定义字段
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='货号',是否显示='1',字段顺序='0',宽度='102' where 表名='送货单明细' and 字段名='货号'")
            ' The detail fields are reused under new labels: 条码 is shown as 订单号码, 规格 as 规格型号, 颜色
            ' as pos and 批次 as 料号. Only the labels change; 字段名 still names the stored field.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='订单号码',是否显示='1',字段顺序='1',宽度='120' where 表名='送货单明细' and 字段名='条码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='规格型号',是否显示='1',字段顺序='5',宽度='120' where 表名='送货单明细' and 字段名='规格'")
            ' The order values put 货号 at 0, 订单号码 (条码) at 1, pos (颜色) at 2, 料号 (批次) at 3, 品名 at 4
            ' and 规格型号 (规格) at 5. The hidden 重量 is also given 4.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='品名',是否显示='1',字段顺序='4',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='重量',是否显示='0',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='重量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='pos',是否显示='1',字段顺序='2',宽度='80' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='料号',是否显示='1',字段顺序='3',宽度='80' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='7',宽度='80' where 表名='送货单明细' and 字段名='单位'")
            ' From here, the square-metre, processing, other-cost and total columns are hidden at
            ' width 80. The visible columns are 货号, 条码, 规格, 品名, 颜色, 批次, 单位, 数量, 单价, 金额 and 备注,
            ' which is 11 columns totalling 102+120+120+193+7×80 = 1095.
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
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折扣',是否显示='0',字段顺序='19',宽度='80' where 表名='送货单明细' and 字段名='折扣'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='让利',是否显示='0',字段顺序='20',宽度='80' where 表名='送货单明细' and 字段名='让利'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折后金额',是否显示='0',字段顺序='21',宽度='80' where 表名='送货单明细' and 字段名='折后金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1',字段顺序='22',宽度='80' where 表名='送货单明细' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注1',是否显示='0',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='备注1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注3',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注4',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注4'")

            ' In this preset the three column-refresh calls run before the 系统配置 writes. If one of
            ' them throws, the config rows keep their previous values while the field table
            ' already holds this preset.
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
            ChangeColumn("送货单")

            ' All five config rows (16, 25, 26, 29, 32) are set to '0'. After switching from the
            ' advertising preset, this clears the two rows that preset had set to '1'.
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")
            ' ChangeproductFilde runs only after all five config writes have succeeded.
            ChangeproductFilde()
        Catch ex As Exception
            ' The message is shown after any field-table rows written before the failure have been
            ' kept.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the mobile devices preset. It uses the same detail widths and hidden columns as the
    ''' material preset, but a different header sign-off set and column order. Errors are reported
    ''' the same way.
    ''' </summary>
    Private Sub 手机数码ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles 手机数码ToolStripMenuItem.Click
        ' The header block differs from the other presets only in its sign-off flags, as the 记帐人
        ' and 复核人 updates below show.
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
            ' Here 记帐人 is shown and 复核人 is hidden, which is the reverse of the advertising and
            ' material presets.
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

            '自定义字段
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='货号',是否显示='1',字段顺序='0',宽度='102' where 表名='送货单明细' and 字段名='货号'")
            ' 条码 is relabelled 机身码 and placed at order 3. 规格 becomes 配置 at order 2, and 品名 becomes
            ' 商品名称 at order 1. This gives the visible sequence 货号, 商品名称, 配置, 机身码 ahead of 单位 at 7.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='机身码',是否显示='1',字段顺序='3',宽度='120' where 表名='送货单明细' and 字段名='条码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='配置',是否显示='1',字段顺序='2',宽度='120' where 表名='送货单明细' and 字段名='规格'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='商品名称',是否显示='1',字段顺序='1',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            ' Unlike the material preset, 重量, 颜色 and 批次 are hidden and keep their own labels and
            ' their positions 4, 5 and 6.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='重量',是否显示='0',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='重量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='颜色',是否显示='0',字段顺序='5',宽度='80' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='批次',是否显示='0',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='7',宽度='80' where 表名='送货单明细' and 字段名='单位'")
            ' The shown columns in this preset are 货号, 条码, 规格, 品名, 单位, 数量, 单价, 金额 and 备注. That is
            ' 9 columns totalling 102+120+120+193+5×80 = 935.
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
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折扣',是否显示='0',字段顺序='19',宽度='80' where 表名='送货单明细' and 字段名='折扣'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='让利',是否显示='0',字段顺序='20',宽度='80' where 表名='送货单明细' and 字段名='让利'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折后金额',是否显示='0',字段顺序='21',宽度='80' where 表名='送货单明细' and 字段名='折后金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1',字段顺序='22',宽度='80' where 表名='送货单明细' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注1',是否显示='0',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='备注1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注3',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注4',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注4'")
            ' As in the material preset, the refresh calls come before the config writes, so a
            ' failure in them leaves the 系统配置 rows unchanged.
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
            ChangeColumn("送货单")
            ' These config writes are identical to the material preset's, with all five rows set
            ' to '0'.
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")
            ' Reached only if every update and refresh above has succeeded.
            ChangeproductFilde()
        Catch ex As Exception
            ' Any failure, whether in an update or in one of the refresh calls, ends up here, and
            ' the preset is left only partly applied.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
