''' <summary>
''' Holds process-wide shared text values. Every member is a Shared String field with no
''' initializer, so each starts as Nothing, and any assignment is seen by all code in the
''' application until it is overwritten. The class has no methods and does no checking. The order in
''' which code sets and reads these fields is left to the callers, and a field read before any
''' assignment gives Nothing.
''' </summary>
Public Class DataStr

    Public Shared username As String '用户名
    Public Shared userID As String '用户ID
    Public Shared 快递单编号 As String '快递单编号

    '源码中用到的变量
    ' 单据报表路径
    Public Shared reportPatch As String

    '打印用到的单号
    Public Shared 支票单号 As String '支票单号 
    Public Shared 进帐单单号 As String '进帐单单号
    Public Shared 业务委托书单号 As String '业务委托书单号
    Public Shared 电汇凭证单号 As String '电汇凭证单号
    Public Shared 收款收据单号 As String
    '开发单列
    Public Shared 供应商详细资料条件 As String
    Public Shared 客户详细资料条件 As String
    Public Shared 登陆名 As String '登陆名
    ''' <summary>
    ''' Although described as an index, it is stored as a String, so any numeric use needs a
    ''' conversion by the caller.
    ''' </summary>
    Public Shared productDS As String '保持查询DataSet中商品资料的查询下标
    Public Shared clinetDS As String '保持查询DataSet中客户资料的查询下标

    '进销查询
    Public Shared 进货应付情况查询语句 As String
    Public Shared 付款单查询语句 As String
    Public Shared 进货明细 As String
    Public Shared 进货明细汇总 As String
    Public Shared 打印进货单 As String
    Public Shared 进货单查询语句 As String
    Public Shared 销售明细汇总 As String '销售明细汇总
    Public Shared 打印销售明细 As String
    Public Shared 打印销售单 As String
    Public Shared 出库应收情况查询语句 As String '出库应收情况查询 客户编号
    Public Shared 客户编号 As String
    Public Shared 收款单查询语句 As String
    Public Shared 授权号 As String
    '打印采购订单
    Public Shared 打印采购订单 As String
    Public Shared 采购进货单单号 As String
    Public Shared 采购订单单号 As String
    Public Shared 采购订单查询语句 As String
    Public Shared 付款单单号 As String
    '采购退货查询
    Public Shared 采购退货单单号 As String
    Public Shared 采购退货单查询语句 As String
    Public Shared 销售订单单号 As String
    Public Shared 销售订单查询语句 As String
    Public Shared 销售出货单单号 As String
    ''' <summary>
    ''' The A and B variants are separate fields from 销售出货单单号, so setting one leaves the others
    ''' unchanged.
    ''' </summary>
    Public Shared 销售出货单单号A As String
    Public Shared 销售出货单单号B As String
    Public Shared 销售出货单查询语句 As String
    Public Shared 销售退货单单号 As String
    Public Shared 销售退货单查询语句 As String
    Public Shared 销售收款单单号 As String

    '库存单号
    Public Shared 报损单号 As String
    Public Shared 盘点单号 As String
    Public Shared 调拨单号 As String
    Public Shared 调价单号 As String

    '拆装单号
    Public Shared 拆装对应单号 As String
    Public Shared 拆分单号 As String
    Public Shared 组装单号 As String
    Public Shared 领料单号 As String


    Public Shared MsgID As String

    ' 日期段格式如20130802
    Public Shared StartTime As String
    ''' <summary>
    ''' Paired with StartTime. Both are plain strings, so nothing here checks their format or that
    ''' the start comes before the end.
    ''' </summary>
    Public Shared EndTime As String
    '列设置时所有用到的列表头名称

    Public Shared 列设置 As String

    '交易号
    Public Shared TranNum As String

    '销售毛利汇总
    Public Shared 销售毛利汇总 As String
    Public Shared 销售毛利汇总按货品 As String

    '其他收入汇总 

    Public Shared 其它收入查询语句 As String
    Public Shared 其它收入单号 As String

    '费用开支
    Public Shared 费用开支查询语句 As String
    Public Shared 费用开支单号 As String

    '银行存取款
    Public Shared 银行存取款查询语句 As String
    Public Shared 银行存取款单号 As String
    '帐户发生明细
    Public Shared 帐户发生明细查询语句 As String
    ' 客户往来帐务明细查询
    Public Shared 客户往来帐务明细查询语句 As String
    '预收款
    Public Shared 预收款明细查询语句 As String
    '供应商往来帐务明细查询
    Public Shared 供应商往来帐务明细查询语句 As String
    '预付款明细查询
    Public Shared 预付款明细查询语句 As String


    ''' <summary>
    ''' Declared as String, so callers store and compare its value as text, and nothing here limits
    ''' what text it holds.
    ''' </summary>
    Public Shared endableYS As String
End Class
