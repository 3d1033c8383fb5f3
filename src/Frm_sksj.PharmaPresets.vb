' Switches the delivery-note layout between three industry presets, one menu handler each. Each
' handler rewrites rows of 自定义字段对应表, one UPDATE per field through objdb.mycmd. For the 送货单 header
' it sets the caption (转换后列名) and the visible flag (是否显示). For the 送货单明细 detail it also sets 字段顺序
' and 宽度. Each handler then calls ChangeColumn3 and ChangeColumn5 (with DataGridView5) for the
' detail table and ChangeColumn for the header, writes five 系统配置 rows and calls ChangeproductFilde
' last. The handlers share only these tables, so the last preset applied wins, except for rows
' that only one preset writes.
Imports System.Data.SqlClient
Imports System.Management
Imports NPOI.HSSF.UserModel
Imports System.Security.Cryptography
Imports PrintWin.Com
Partial Public Class Frm_sksj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the pharmaceutical preset. Each update runs as its own statement, so if any call
    ''' here throws, the Catch ends the method and shows the error message. Updates already run stay
    ''' applied, and the later ones, including the grid calls, are skipped. Running the preset again
    ''' writes the same values, so repeating it after a failure is harmless.
    ''' </summary>
    Private Sub 医药行业ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 医药行业ToolStripMenuItem.Click
        Try
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1' where 表名='送货单' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单据号码',是否显示='1' where 表名='送货单' and 字段名='单据号码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='开单日期',是否显示='1' where 表名='送货单' and 字段名='单据日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='付款类型',是否显示='1' where 表名='送货单' and 字段名='付款类型'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系地址',是否显示='1' where 表名='送货单' and 字段名='联系地址'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系电话',是否显示='1' where 表名='送货单' and 字段名='联系电话'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='联系人',是否显示='1' where 表名='送货单' and 字段名='联系人'")
            ' 付款人名称 is captioned 客户名称 here, and below 单据日期 becomes 开单日期, 记帐人 becomes 业务员, 经手人
            ' becomes 开票人 and 出纳 becomes 保管员. Only 转换后列名 changes. The 字段名 each row matches stays
            ' fixed, so the same stored field is shown under a different heading.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='客户名称',是否显示='1' where 表名='送货单' and 字段名='付款人名称'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货日期',是否显示='1' where 表名='送货单' and 字段名='送货日期'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='业务员',是否显示='1' where 表名='送货单' and 字段名='记帐人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='复核人',是否显示='1' where 表名='送货单' and 字段名='复核人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='开票人',是否显示='1' where 表名='送货单' and 字段名='经手人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='收款人',是否显示='1' where 表名='送货单' and 字段名='收款人'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='保管员',是否显示='1' where 表名='送货单' and 字段名='出纳'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='会计',是否显示='1' where 表名='送货单' and 字段名='会计'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1' where 表名='送货单' and 字段名='备注'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='摘要',是否显示='1' where 表名='送货单' and 字段名='摘要'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='送货方式',是否显示='1' where 表名='送货单' and 字段名='送货方式'")
            ' All three presets reset 自定义1 to 自定义5 to their own names and hide them. A layout from
            ' any earlier preset therefore never leaves these shown.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义5',是否显示='0' where 表名='送货单' and 字段名='自定义5'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义4',是否显示='0' where 表名='送货单' and 字段名='自定义4'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义3',是否显示='0' where 表名='送货单' and 字段名='自定义3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义2',是否显示='0' where 表名='送货单' and 字段名='自定义2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='自定义1',是否显示='0' where 表名='送货单' and 字段名='自定义1'")
            ' Header rows above set only caption and visibility, but detail rows also set 字段顺序 and
            ' 宽度. Ranked by 字段顺序, the visible detail fields in this preset run 货号 0, 药品名称 1, 规格 2,
            ' 剂型 4, 包装 5, 批号 6, 单位 7, 件数 8, 数量 9, 单价 10, 金额 12, 有效期 21, 质量情况 22. No row here gets
            ' order 3.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='货号',是否显示='1',字段顺序='0',宽度='102' where 表名='送货单明细' and 字段名='货号'")
            ' The 条码 field is captioned 有效期 and given order 21, placing it after 金额 (12) among the
            ' visible rows. The LED and fabric presets put 条码 back at order 1 and hide it.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='有效期',是否显示='1',字段顺序='21',宽度='80' where 表名='送货单明细' and 字段名='条码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='规格',是否显示='1',字段顺序='2',宽度='80' where 表名='送货单明细' and 字段名='规格'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='药品名称',是否显示='1',字段顺序='1',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            ' 重量, 颜色, 批次 and, further down, 平方数 are relabelled 包装, 剂型, 批号 and 件数. They keep their
            ' underlying fields and are shown in order 5, 4, 6 and 8.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='包装',是否显示='1',字段顺序='5',宽度='80' where 表名='送货单明细' and 字段名='重量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='剂型',是否显示='1',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='批号',是否显示='1',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='7',宽度='80' where 表名='送货单明细' and 字段名='单位'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='件数',是否显示='1',字段顺序='8',宽度='80' where 表名='送货单明细' and 字段名='平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='数量',是否显示='1',字段顺序='9',宽度='80' where 表名='送货单明细' and 字段名='数量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单价',是否显示='1',字段顺序='10',宽度='80' where 表名='送货单明细' and 字段名='单价'")
            ' Hidden rows (是否显示='0') still get an order and a width. Every detail row this preset
            ' touches therefore ends with all four columns set by this preset.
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
            ' The detail 备注 field becomes 质量情况 at order 22, which is the last visible position in
            ' this preset.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='质量情况',是否显示='1',字段顺序='22',宽度='80' where 表名='送货单明细' and 字段名='备注'")
            ' 备注1 to 备注4 are hidden here. 备注5 to 备注10 are not written by this preset, so they keep
            ' whatever the fabric preset last set, including its visible flag and captions '5' to
            ' '10'.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注1',是否显示='0',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='备注1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注3',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注4',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注4'")
            ' The grid calls run only after every mapping row above has been written, and before
            ' the 系统配置 writes. If one of them throws, the mapping rows stay updated but the five
            ' configuration writes and ChangeproductFilde are skipped.
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
            ChangeColumn("送货单")
            ' The concatenation builds the text "update 系统配置 set 项值='0' where 编号=16". The trailing
            ' "" adds nothing. This preset sets all five 编号 rows (16, 25, 26, 29, 32) to '0'.
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")
            ' Reached only when every statement above succeeded, so it always runs after the
            ' configuration rows hold this preset's values.
            ChangeproductFilde()
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Applies the LED-lighting preset. It writes the same header rows as the pharmaceutical preset
    ''' but hides 记帐人, 出纳 and 会计 and keeps their own captions. The failure handling is the same: the
    ''' first exception skips all remaining updates, and its message is shown.
    ''' </summary>
    Private Sub 照明LED工业ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 照明LED工业ToolStripMenuItem.Click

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
            ' 经手人 keeps its own caption here, while the pharmaceutical preset shows it as 开票人.
            ' Applying this preset after that one restores the name.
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
            ' 条码 goes back to order 1 and is hidden. Applying this preset after the pharmaceutical
            ' one therefore removes the 有效期 column and frees order 21.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='条码',是否显示='0',字段顺序='1',宽度='80' where 表名='送货单明细' and 字段名='条码'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='规格',是否显示='1',字段顺序='2',宽度='80' where 表名='送货单明细' and 字段名='规格'")
            ' Ranked by 字段顺序, the visible detail fields here are 货号 0, 规格 2, 品名 3, 色温 5, 商标 6, 单位
            ' 7, 数量 9, 单价 10, 金额 12, 备注 22. 品名 moves from order 1 to 3, behind 规格.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='品名',是否显示='1',字段顺序='3',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='重量',是否显示='0',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='重量'")
            ' The 颜色 field is shown as 色温 at order 5. 重量 at order 4 is hidden, so 色温 follows 品名
            ' among the visible columns.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='色温',是否显示='1',字段顺序='5',宽度='80' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='批次',是否显示='0',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='7',宽度='80' where 表名='送货单明细' and 字段名='单位'")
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
            ' 备注1 is captioned 商标 and shares order 6 with 批次. Because 批次 is hidden, 商标 is the only
            ' visible field at that rank, between 色温 (5) and 单位 (7).
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='商标',是否显示='1',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='备注1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注2',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注3',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注4',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='备注4'")
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
            ChangeColumn("送货单")
            ' The configuration writes are the same as in the pharmaceutical preset, all '0'.
            ' These two presets differ only in their mapping rows.
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 32 & "")
            ChangeproductFilde()
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Applies the fabric-wholesale preset. The header shows 记帐人 under its own caption and hides
    ''' 复核人, 出纳 and 会计. The detail grid gains ten narrow numbered columns taken from 备注1 to 备注10.
    ''' This is the only preset that writes 备注5 to 备注10 and the only one that sets 系统配置 编号 32 to
    ''' '1'.
    ''' </summary>
    Private Sub 布料批发ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 布料批发ToolStripMenuItem.Click
        ' As in the other two handlers, the first exception ends the Try and its message is shown.
        ' Rows already updated keep their new values, and the remaining updates and calls are
        ' skipped.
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
            ' 规格 is hidden here even though it gets a width of 180, so it takes no visible place.
            ' 品名 moves to order 2.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='规格',是否显示='0',字段顺序='3',宽度='180' where 表名='送货单明细' and 字段名='规格'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='品名',是否显示='1',字段顺序='2',宽度='193' where 表名='送货单明细' and 字段名='品名'")
            ' 重量 is relabelled '+/-' with width 40 and order 17. This places it directly after the
            ' numbered columns at orders 7 to 16, with 总数量 (20) next among the visible rows.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='+/-',是否显示='1',字段顺序='17',宽度='40' where 表名='送货单明细' and 字段名='重量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='颜色',是否显示='1',字段顺序='4',宽度='80' where 表名='送货单明细' and 字段名='颜色'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='批次',是否显示='0',字段顺序='5',宽度='80' where 表名='送货单明细' and 字段名='批次'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单位',是否显示='1',字段顺序='6',宽度='80' where 表名='送货单明细' and 字段名='单位'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='平方数',是否显示='0',字段顺序='19',宽度='80' where 表名='送货单明细' and 字段名='平方数'")
            ' 数量 is shown as 总数量 at order 20. 平方数 at 19 is hidden, so no visible field sits
            ' between '+/-' and 总数量.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总数量',是否显示='1',字段顺序='20',宽度='80' where 表名='送货单明细' and 字段名='数量'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='单价',是否显示='1',字段顺序='21',宽度='80' where 表名='送货单明细' and 字段名='单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总平方数',是否显示='0',字段顺序='22',宽度='120' where 表名='送货单明细' and 字段名='总平方数'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='金额',是否显示='1',字段顺序='23',宽度='80' where 表名='送货单明细' and 字段名='金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工单价',是否显示='0',字段顺序='24',宽度='80' where 表名='送货单明细' and 字段名='加工单价'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='加工金额',是否显示='0',字段顺序='25',宽度='80' where 表名='送货单明细' and 字段名='加工金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='其它费用',是否显示='0',字段顺序='26',宽度='80' where 表名='送货单明细' and 字段名='其它费用'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税率',是否显示='0',字段顺序='27',宽度='80' where 表名='送货单明细' and 字段名='税率'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='税额',是否显示='0',字段顺序='28',宽度='80' where 表名='送货单明细' and 字段名='税额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='总金额',是否显示='0',字段顺序='29',宽度='80' where 表名='送货单明细' and 字段名='总金额'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折扣',是否显示='0',字段顺序='30',宽度='80' where 表名='送货单明细' and 字段名='折扣'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='让利',是否显示='0',字段顺序='31',宽度='80' where 表名='送货单明细' and 字段名='让利'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='折后金额',是否显示='0',字段顺序='32',宽度='80' where 表名='送货单明细' and 字段名='折后金额'")
            ' 备注 shares order 32 with the hidden 折后金额, which makes it the last visible detail
            ' column.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='备注',是否显示='1',字段顺序='32',宽度='80' where 表名='送货单明细' and 字段名='备注'")
            ' 备注n is captioned with its number n and given order n + 6 and width 40. For example,
            ' 备注4 becomes '4' at order 10 and 备注10 becomes '10' at order 16. The visible detail
            ' sequence is therefore 货号 0, 品名 2, 颜色 4, 单位 6, '1' to '10', '+/-' 17, 总数量 20, 单价 21,
            ' 金额 23, 备注 32.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='1',是否显示='1',字段顺序='7',宽度='40' where 表名='送货单明细' and 字段名='备注1'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='2',是否显示='1',字段顺序='8',宽度='40' where 表名='送货单明细' and 字段名='备注2'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='3',是否显示='1',字段顺序='9',宽度='40' where 表名='送货单明细' and 字段名='备注3'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='4',是否显示='1',字段顺序='10',宽度='40' where 表名='送货单明细' and 字段名='备注4'")
            ' 备注5 to 备注10 are written only here. After switching to another preset they stay
            ' visible with these captions. In SQL an UPDATE whose 表名 and 字段名 match no row changes
            ' nothing rather than failing.
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='5',是否显示='1',字段顺序='11',宽度='40' where 表名='送货单明细' and 字段名='备注5'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='6',是否显示='1',字段顺序='12',宽度='40' where 表名='送货单明细' and 字段名='备注6'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='7',是否显示='1',字段顺序='13',宽度='40' where 表名='送货单明细' and 字段名='备注7'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='8',是否显示='1',字段顺序='14',宽度='40' where 表名='送货单明细' and 字段名='备注8'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='9',是否显示='1',字段顺序='15',宽度='40' where 表名='送货单明细' and 字段名='备注9'")
            objdb.mycmd("update 自定义字段对应表 set 转换后列名='10',是否显示='1',字段顺序='16',宽度='40' where 表名='送货单明细' and 字段名='备注10'")
            ChangeColumn3("送货单明细")
            ChangeColumn5("送货单明细", DataGridView5)
            ChangeColumn("送货单")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 16 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 25 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 26 & "")
            objdb.mycmd("update 系统配置 set 项值='0' where 编号=" & 29 & "")
            ' 编号 32 gets '1' only in this preset. The pharmaceutical and LED presets write '0', so
            ' the value follows whichever preset ran last.
            objdb.mycmd("update 系统配置 set 项值='1' where 编号=" & 32 & "")
            ' Runs last, after the 系统配置 rows hold this preset's values, and only if nothing above
            ' threw.
            ChangeproductFilde()

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

End Class
