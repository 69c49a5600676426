' Global state shared across the program: DataSets, a print document with its dialog, margins and
' paper sizes, DAO objects for building table definitions, fields and indexes, start-chainage
' values, and SortedLists of query and intersection data.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Module Gongyongdaima_1
    Public Benxitongwenjian_yes_no As Boolean = True
    Public Mydataset As New DataSet
    Public Mydataset_biaogao As New DataSet
    Public luxianlujin As String

    Public Printdocument1 As New Drawing.Printing.PrintDocument
    Public PrintDialog1 As New PrintDialog
    Public Print_Preview_State As String = Nothing   '打印预览时点取消按钮时，返回相关关闭按钮，这时需要用到这个函数
    ''' <summary>
    ''' This is read once when the module is initialised, after Printdocument1 above is created, so
    ''' it keeps that moment's printer name and does not follow later changes to the printer
    ''' settings.
    ''' </summary>
    Public Name_Printer As String = Printdocument1.PrinterSettings.PrinterName 'Printdocument1为当前的打印机
    Public Zhizhang As String = "A4"                 '默认方向
    Public Shang_bianju As Single = 20               '默认上边距
    Public Zuo_bianju As Single = 15                 '默认左边距
    ''' <summary>
    ''' PaperSize widths and heights are in hundredths of an inch, so A3 here is 11.69 by 16.54
    ''' inches and A4 is 8.27 by 11.69.
    ''' </summary>
    Public Paper_A3 As New PaperSize("A3", 1169, 1654)
    Public Paper_A4 = New PaperSize("A4", 827, 1169)

    Public Qidianzhuanghao As Double                 '起点桩号  
    Public Zhongdianzhuanghao_duanlian As Double      '断链终点相连接的起点桩号

    Public My_database_table As DAO.TableDef
    Public MyField As DAO.Field
    Public Mydatabase As DAO.Database
    Public MyDAODBEngine As New DAO.DBEngine
    Public idx As DAO.Index
    Public fldIndex As DAO.Field
    Public fansuanfangweijiao_du As String
    Public fansuanfangweijiao_fen As String
    Public fansuanfangweijiao_miao As String
    ''' <summary>
    ''' SortedList keeps its entries ordered by key, and Add throws on a duplicate key.
    ''' </summary>
    Public Mysort_Chaxunzhuanghao As New SortedList '用于查询表的two
    Public Mysort_cedian_shejixian_jiaodian As New SortedList '三给设计线的所有交点的平面坐标
    Public Qidian_linshi_X As Double
    Public Qidian_linshi_Y As Double

    Public Sub downdddds()


    End Sub
    Public Mysort_cedian_jihe As New SortedList '侧断所有几何要素
    Public Hangbiaoqian_Zuobiao_zhuanghaowenjianshuxing As Int16
    ''' <summary>
    ''' The single As String applies to both names, so Print_biao_Leibie is also a String.
    ''' </summary>
    Public Print_biao_Leibie, str_zuobiao_zhuanghao_wenjian_biaoming As String
    Public i_chanxun_dan As String '查询单的桩号
    Public shuchugeshi As String '输出格式

End Module
