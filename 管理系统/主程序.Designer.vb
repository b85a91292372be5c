<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 主程序
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(主程序))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.基本资料JToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.客户资料KToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.加工商资料JToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.供应商资料ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.仓库ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.颜色YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.材料分类LToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.布料名称BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.重新登陆NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.退出XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.仓库管理CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.采购进仓CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.采购退货TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.出仓AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.退货BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.生产明细SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.库存KToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.材料ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.成品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.报表打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.采购进仓报表CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.采购退货报表TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.出仓报表AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.退货报表BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator
        Me.生产单报表SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.指定生产单报表ZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.材料库存报表LToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.成品库存报表PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.加工商报表JToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.供应商报表GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.客户报表KToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.颜色报表YToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.布料报表BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.材料报表MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.系统XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.数据库连接SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帐号管理ZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.部门设置BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.权限设定QToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.登陆日志DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.操作日志CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.工具TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.打印PToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.窗口WToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.层叠窗口CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.平铺窗口PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.垂直平铺SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.全部关闭AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.帮助HToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.内容CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.关于AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.软件注册RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.修改系统信息XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.基本资料JToolStripMenuItem, Me.仓库管理CToolStripMenuItem, Me.报表打印PToolStripMenuItem, Me.系统XToolStripMenuItem, Me.工具TToolStripMenuItem, Me.窗口WToolStripMenuItem, Me.帮助HToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.MdiWindowListItem = Me.窗口WToolStripMenuItem
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(634, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '基本资料JToolStripMenuItem
        '
        Me.基本资料JToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.客户资料KToolStripMenuItem, Me.加工商资料JToolStripMenuItem, Me.供应商资料ToolStripMenuItem, Me.ToolStripMenuItem1, Me.仓库ToolStripMenuItem, Me.颜色YToolStripMenuItem, Me.材料分类LToolStripMenuItem, Me.布料名称BToolStripMenuItem, Me.ToolStripSeparator1, Me.重新登陆NToolStripMenuItem, Me.退出XToolStripMenuItem})
        Me.基本资料JToolStripMenuItem.Name = "基本资料JToolStripMenuItem"
        Me.基本资料JToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.基本资料JToolStripMenuItem.Text = "基本资料(&J)"
        '
        '客户资料KToolStripMenuItem
        '
        Me.客户资料KToolStripMenuItem.Image = CType(resources.GetObject("客户资料KToolStripMenuItem.Image"), System.Drawing.Image)
        Me.客户资料KToolStripMenuItem.Name = "客户资料KToolStripMenuItem"
        Me.客户资料KToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.客户资料KToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.客户资料KToolStripMenuItem.Text = "客户资料(&K)"
        '
        '加工商资料JToolStripMenuItem
        '
        Me.加工商资料JToolStripMenuItem.Image = CType(resources.GetObject("加工商资料JToolStripMenuItem.Image"), System.Drawing.Image)
        Me.加工商资料JToolStripMenuItem.Name = "加工商资料JToolStripMenuItem"
        Me.加工商资料JToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.加工商资料JToolStripMenuItem.Text = "加工商资料(&J)"
        '
        '供应商资料ToolStripMenuItem
        '
        Me.供应商资料ToolStripMenuItem.Name = "供应商资料ToolStripMenuItem"
        Me.供应商资料ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.供应商资料ToolStripMenuItem.Text = "供应商资料(&G)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(174, 6)
        '
        '仓库ToolStripMenuItem
        '
        Me.仓库ToolStripMenuItem.Image = CType(resources.GetObject("仓库ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.仓库ToolStripMenuItem.Name = "仓库ToolStripMenuItem"
        Me.仓库ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.仓库ToolStripMenuItem.Text = "仓库分类(&C)"
        '
        '颜色YToolStripMenuItem
        '
        Me.颜色YToolStripMenuItem.Image = CType(resources.GetObject("颜色YToolStripMenuItem.Image"), System.Drawing.Image)
        Me.颜色YToolStripMenuItem.Name = "颜色YToolStripMenuItem"
        Me.颜色YToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.颜色YToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.颜色YToolStripMenuItem.Text = "颜色(&Y)"
        '
        '材料分类LToolStripMenuItem
        '
        Me.材料分类LToolStripMenuItem.Name = "材料分类LToolStripMenuItem"
        Me.材料分类LToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.材料分类LToolStripMenuItem.Text = "材料分类(&L)"
        '
        '布料名称BToolStripMenuItem
        '
        Me.布料名称BToolStripMenuItem.Name = "布料名称BToolStripMenuItem"
        Me.布料名称BToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.布料名称BToolStripMenuItem.Text = "布料分类(&B)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        '
        '重新登陆NToolStripMenuItem
        '
        Me.重新登陆NToolStripMenuItem.Image = CType(resources.GetObject("重新登陆NToolStripMenuItem.Image"), System.Drawing.Image)
        Me.重新登陆NToolStripMenuItem.Name = "重新登陆NToolStripMenuItem"
        Me.重新登陆NToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.重新登陆NToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.重新登陆NToolStripMenuItem.Text = "重新登陆(&N)"
        '
        '退出XToolStripMenuItem
        '
        Me.退出XToolStripMenuItem.Name = "退出XToolStripMenuItem"
        Me.退出XToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.退出XToolStripMenuItem.Text = "退出(&X)"
        '
        '仓库管理CToolStripMenuItem
        '
        Me.仓库管理CToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.采购进仓CToolStripMenuItem, Me.采购退货TToolStripMenuItem, Me.ToolStripMenuItem2, Me.出仓AToolStripMenuItem, Me.退货BToolStripMenuItem, Me.ToolStripMenuItem7, Me.生产明细SToolStripMenuItem, Me.ToolStripMenuItem3, Me.库存KToolStripMenuItem})
        Me.仓库管理CToolStripMenuItem.Name = "仓库管理CToolStripMenuItem"
        Me.仓库管理CToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.仓库管理CToolStripMenuItem.Text = "仓库管理(&C)"
        '
        '采购进仓CToolStripMenuItem
        '
        Me.采购进仓CToolStripMenuItem.Image = CType(resources.GetObject("采购进仓CToolStripMenuItem.Image"), System.Drawing.Image)
        Me.采购进仓CToolStripMenuItem.Name = "采购进仓CToolStripMenuItem"
        Me.采购进仓CToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.采购进仓CToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.采购进仓CToolStripMenuItem.Text = "采购进仓(&C)"
        '
        '采购退货TToolStripMenuItem
        '
        Me.采购退货TToolStripMenuItem.Image = CType(resources.GetObject("采购退货TToolStripMenuItem.Image"), System.Drawing.Image)
        Me.采购退货TToolStripMenuItem.Name = "采购退货TToolStripMenuItem"
        Me.采购退货TToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.采购退货TToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.采购退货TToolStripMenuItem.Text = "采购退货(&T)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(174, 6)
        '
        '出仓AToolStripMenuItem
        '
        Me.出仓AToolStripMenuItem.Name = "出仓AToolStripMenuItem"
        Me.出仓AToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.出仓AToolStripMenuItem.Text = "出仓(&A)"
        '
        '退货BToolStripMenuItem
        '
        Me.退货BToolStripMenuItem.Name = "退货BToolStripMenuItem"
        Me.退货BToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.退货BToolStripMenuItem.Text = "退货(&B)"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(174, 6)
        '
        '生产明细SToolStripMenuItem
        '
        Me.生产明细SToolStripMenuItem.Name = "生产明细SToolStripMenuItem"
        Me.生产明细SToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.生产明细SToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.生产明细SToolStripMenuItem.Text = "生产单(&S)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(174, 6)
        '
        '库存KToolStripMenuItem
        '
        Me.库存KToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.材料ToolStripMenuItem, Me.成品ToolStripMenuItem})
        Me.库存KToolStripMenuItem.Image = CType(resources.GetObject("库存KToolStripMenuItem.Image"), System.Drawing.Image)
        Me.库存KToolStripMenuItem.Name = "库存KToolStripMenuItem"
        Me.库存KToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.库存KToolStripMenuItem.Text = "库存(&K)"
        '
        '材料ToolStripMenuItem
        '
        Me.材料ToolStripMenuItem.Name = "材料ToolStripMenuItem"
        Me.材料ToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.材料ToolStripMenuItem.Text = "材料(&L)"
        '
        '成品ToolStripMenuItem
        '
        Me.成品ToolStripMenuItem.Name = "成品ToolStripMenuItem"
        Me.成品ToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.成品ToolStripMenuItem.Text = "成品(&P)"
        '
        '报表打印PToolStripMenuItem
        '
        Me.报表打印PToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.采购进仓报表CToolStripMenuItem, Me.采购退货报表TToolStripMenuItem, Me.出仓报表AToolStripMenuItem, Me.退货报表BToolStripMenuItem, Me.ToolStripMenuItem9, Me.生产单报表SToolStripMenuItem, Me.指定生产单报表ZToolStripMenuItem, Me.材料库存报表LToolStripMenuItem, Me.成品库存报表PToolStripMenuItem, Me.ToolStripMenuItem8, Me.加工商报表JToolStripMenuItem, Me.供应商报表GToolStripMenuItem, Me.客户报表KToolStripMenuItem, Me.颜色报表YToolStripMenuItem, Me.布料报表BToolStripMenuItem, Me.材料报表MToolStripMenuItem})
        Me.报表打印PToolStripMenuItem.Name = "报表打印PToolStripMenuItem"
        Me.报表打印PToolStripMenuItem.Size = New System.Drawing.Size(83, 20)
        Me.报表打印PToolStripMenuItem.Text = "报表打印(&P)"
        '
        '采购进仓报表CToolStripMenuItem
        '
        Me.采购进仓报表CToolStripMenuItem.Name = "采购进仓报表CToolStripMenuItem"
        Me.采购进仓报表CToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.采购进仓报表CToolStripMenuItem.Text = "采购进仓报表(&C)"
        '
        '采购退货报表TToolStripMenuItem
        '
        Me.采购退货报表TToolStripMenuItem.Name = "采购退货报表TToolStripMenuItem"
        Me.采购退货报表TToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.采购退货报表TToolStripMenuItem.Text = "采购退货报表(&T)"
        '
        '出仓报表AToolStripMenuItem
        '
        Me.出仓报表AToolStripMenuItem.Name = "出仓报表AToolStripMenuItem"
        Me.出仓报表AToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.出仓报表AToolStripMenuItem.Text = "出仓报表(&A)"
        '
        '退货报表BToolStripMenuItem
        '
        Me.退货报表BToolStripMenuItem.Name = "退货报表BToolStripMenuItem"
        Me.退货报表BToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.退货报表BToolStripMenuItem.Text = "退货报表(&B)"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(169, 6)
        '
        '生产单报表SToolStripMenuItem
        '
        Me.生产单报表SToolStripMenuItem.Name = "生产单报表SToolStripMenuItem"
        Me.生产单报表SToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.生产单报表SToolStripMenuItem.Text = "所有生产单报表(&S)"
        '
        '指定生产单报表ZToolStripMenuItem
        '
        Me.指定生产单报表ZToolStripMenuItem.Name = "指定生产单报表ZToolStripMenuItem"
        Me.指定生产单报表ZToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.指定生产单报表ZToolStripMenuItem.Text = "指定生产单报表(&Z)"
        '
        '材料库存报表LToolStripMenuItem
        '
        Me.材料库存报表LToolStripMenuItem.Name = "材料库存报表LToolStripMenuItem"
        Me.材料库存报表LToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.材料库存报表LToolStripMenuItem.Text = "材料库存报表(&L)"
        '
        '成品库存报表PToolStripMenuItem
        '
        Me.成品库存报表PToolStripMenuItem.Name = "成品库存报表PToolStripMenuItem"
        Me.成品库存报表PToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.成品库存报表PToolStripMenuItem.Text = "成品库存报表(&P)"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(169, 6)
        '
        '加工商报表JToolStripMenuItem
        '
        Me.加工商报表JToolStripMenuItem.Name = "加工商报表JToolStripMenuItem"
        Me.加工商报表JToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.加工商报表JToolStripMenuItem.Text = "加工商报表(&J)"
        '
        '供应商报表GToolStripMenuItem
        '
        Me.供应商报表GToolStripMenuItem.Name = "供应商报表GToolStripMenuItem"
        Me.供应商报表GToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.供应商报表GToolStripMenuItem.Text = "供应商报表(&G)"
        '
        '客户报表KToolStripMenuItem
        '
        Me.客户报表KToolStripMenuItem.Name = "客户报表KToolStripMenuItem"
        Me.客户报表KToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.客户报表KToolStripMenuItem.Text = "客户报表(&K)"
        '
        '颜色报表YToolStripMenuItem
        '
        Me.颜色报表YToolStripMenuItem.Name = "颜色报表YToolStripMenuItem"
        Me.颜色报表YToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.颜色报表YToolStripMenuItem.Text = "颜色报表(&Y)"
        '
        '布料报表BToolStripMenuItem
        '
        Me.布料报表BToolStripMenuItem.Name = "布料报表BToolStripMenuItem"
        Me.布料报表BToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.布料报表BToolStripMenuItem.Text = "布料报表(&B)"
        '
        '材料报表MToolStripMenuItem
        '
        Me.材料报表MToolStripMenuItem.Name = "材料报表MToolStripMenuItem"
        Me.材料报表MToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.材料报表MToolStripMenuItem.Text = "材料报表(&M)"
        '
        '系统XToolStripMenuItem
        '
        Me.系统XToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.数据库连接SToolStripMenuItem, Me.帐号管理ZToolStripMenuItem, Me.部门设置BToolStripMenuItem, Me.ToolStripMenuItem6, Me.权限设定QToolStripMenuItem, Me.ToolStripMenuItem4, Me.登陆日志DToolStripMenuItem, Me.操作日志CToolStripMenuItem})
        Me.系统XToolStripMenuItem.Name = "系统XToolStripMenuItem"
        Me.系统XToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.系统XToolStripMenuItem.Text = "系统(&X)"
        '
        '数据库连接SToolStripMenuItem
        '
        Me.数据库连接SToolStripMenuItem.Image = CType(resources.GetObject("数据库连接SToolStripMenuItem.Image"), System.Drawing.Image)
        Me.数据库连接SToolStripMenuItem.Name = "数据库连接SToolStripMenuItem"
        Me.数据库连接SToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.数据库连接SToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.数据库连接SToolStripMenuItem.Text = "数据库连接(&S)"
        '
        '帐号管理ZToolStripMenuItem
        '
        Me.帐号管理ZToolStripMenuItem.Image = CType(resources.GetObject("帐号管理ZToolStripMenuItem.Image"), System.Drawing.Image)
        Me.帐号管理ZToolStripMenuItem.Name = "帐号管理ZToolStripMenuItem"
        Me.帐号管理ZToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.帐号管理ZToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.帐号管理ZToolStripMenuItem.Text = "帐号管理(&Z)"
        '
        '部门设置BToolStripMenuItem
        '
        Me.部门设置BToolStripMenuItem.Image = CType(resources.GetObject("部门设置BToolStripMenuItem.Image"), System.Drawing.Image)
        Me.部门设置BToolStripMenuItem.Name = "部门设置BToolStripMenuItem"
        Me.部门设置BToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.部门设置BToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.部门设置BToolStripMenuItem.Text = "部门设置(&B)"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(168, 6)
        '
        '权限设定QToolStripMenuItem
        '
        Me.权限设定QToolStripMenuItem.Name = "权限设定QToolStripMenuItem"
        Me.权限设定QToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.权限设定QToolStripMenuItem.Text = "权限设定(&Q)"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(168, 6)
        '
        '登陆日志DToolStripMenuItem
        '
        Me.登陆日志DToolStripMenuItem.Name = "登陆日志DToolStripMenuItem"
        Me.登陆日志DToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.登陆日志DToolStripMenuItem.Text = "登陆日志(&D)"
        '
        '操作日志CToolStripMenuItem
        '
        Me.操作日志CToolStripMenuItem.Name = "操作日志CToolStripMenuItem"
        Me.操作日志CToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.操作日志CToolStripMenuItem.Text = "操作日志(&C)"
        '
        '工具TToolStripMenuItem
        '
        Me.工具TToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripButton1, Me.ToolStripMenuItem11, Me.ToolStripButton2, Me.打印PToolStripButton})
        Me.工具TToolStripMenuItem.Name = "工具TToolStripMenuItem"
        Me.工具TToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.工具TToolStripMenuItem.Text = "工具(&T)"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(91, 20)
        Me.ToolStripButton3.Text = "个人设置(&U)"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(91, 20)
        Me.ToolStripButton1.Text = "数据备份(&B)"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(148, 6)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(91, 20)
        Me.ToolStripButton2.Text = "系统时间(&T)"
        '
        '打印PToolStripButton
        '
        Me.打印PToolStripButton.Image = CType(resources.GetObject("打印PToolStripButton.Image"), System.Drawing.Image)
        Me.打印PToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.打印PToolStripButton.Name = "打印PToolStripButton"
        Me.打印PToolStripButton.Size = New System.Drawing.Size(79, 20)
        Me.打印PToolStripButton.Text = "记事本(&W)"
        '
        '窗口WToolStripMenuItem
        '
        Me.窗口WToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.层叠窗口CToolStripMenuItem, Me.平铺窗口PToolStripMenuItem, Me.垂直平铺SToolStripMenuItem, Me.ToolStripMenuItem5, Me.全部关闭AToolStripMenuItem})
        Me.窗口WToolStripMenuItem.Name = "窗口WToolStripMenuItem"
        Me.窗口WToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.窗口WToolStripMenuItem.Text = "窗口(&W)"
        '
        '层叠窗口CToolStripMenuItem
        '
        Me.层叠窗口CToolStripMenuItem.Image = CType(resources.GetObject("层叠窗口CToolStripMenuItem.Image"), System.Drawing.Image)
        Me.层叠窗口CToolStripMenuItem.Name = "层叠窗口CToolStripMenuItem"
        Me.层叠窗口CToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.层叠窗口CToolStripMenuItem.Text = "层叠窗口(&C)"
        '
        '平铺窗口PToolStripMenuItem
        '
        Me.平铺窗口PToolStripMenuItem.Image = CType(resources.GetObject("平铺窗口PToolStripMenuItem.Image"), System.Drawing.Image)
        Me.平铺窗口PToolStripMenuItem.Name = "平铺窗口PToolStripMenuItem"
        Me.平铺窗口PToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.平铺窗口PToolStripMenuItem.Text = "平铺窗口(&P)"
        '
        '垂直平铺SToolStripMenuItem
        '
        Me.垂直平铺SToolStripMenuItem.Image = CType(resources.GetObject("垂直平铺SToolStripMenuItem.Image"), System.Drawing.Image)
        Me.垂直平铺SToolStripMenuItem.Name = "垂直平铺SToolStripMenuItem"
        Me.垂直平铺SToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.垂直平铺SToolStripMenuItem.Text = "垂直平铺(&S)"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(133, 6)
        '
        '全部关闭AToolStripMenuItem
        '
        Me.全部关闭AToolStripMenuItem.Image = CType(resources.GetObject("全部关闭AToolStripMenuItem.Image"), System.Drawing.Image)
        Me.全部关闭AToolStripMenuItem.Name = "全部关闭AToolStripMenuItem"
        Me.全部关闭AToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.全部关闭AToolStripMenuItem.Text = "全部关闭(&A)"
        '
        '帮助HToolStripMenuItem
        '
        Me.帮助HToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.内容CToolStripMenuItem, Me.toolStripSeparator5, Me.关于AToolStripMenuItem, Me.软件注册RToolStripMenuItem, Me.修改系统信息XToolStripMenuItem})
        Me.帮助HToolStripMenuItem.Name = "帮助HToolStripMenuItem"
        Me.帮助HToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.帮助HToolStripMenuItem.Text = "帮助(&H)"
        '
        '内容CToolStripMenuItem
        '
        Me.内容CToolStripMenuItem.Image = CType(resources.GetObject("内容CToolStripMenuItem.Image"), System.Drawing.Image)
        Me.内容CToolStripMenuItem.Name = "内容CToolStripMenuItem"
        Me.内容CToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.内容CToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.内容CToolStripMenuItem.Text = "帮助(&H)"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(157, 6)
        '
        '关于AToolStripMenuItem
        '
        Me.关于AToolStripMenuItem.Name = "关于AToolStripMenuItem"
        Me.关于AToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.关于AToolStripMenuItem.Text = "关于(&A)..."
        '
        '软件注册RToolStripMenuItem
        '
        Me.软件注册RToolStripMenuItem.Name = "软件注册RToolStripMenuItem"
        Me.软件注册RToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.软件注册RToolStripMenuItem.Text = "软件注册(&R)"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 375)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(634, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(246, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "提示：本系统默认重量单位为公斤！单价为元！"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel3.Text = "操作员："
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(140, 17)
        Me.ToolStripStatusLabel2.Text = "本机IP："
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.AutoSize = False
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(130, 17)
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.AutoSize = False
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(50, 17)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        '修改系统信息XToolStripMenuItem
        '
        Me.修改系统信息XToolStripMenuItem.Name = "修改系统信息XToolStripMenuItem"
        Me.修改系统信息XToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.修改系统信息XToolStripMenuItem.Text = "修改系统信息(&X)"
        Me.修改系统信息XToolStripMenuItem.Visible = False
        '
        '主程序
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 397)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "主程序"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "织布厂管理系统"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 窗口WToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 层叠窗口CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 平铺窗口PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 垂直平铺SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 内容CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 关于AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 基本资料JToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 客户资料KToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 加工商资料JToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 仓库ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 颜色YToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 仓库管理CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 采购进仓CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 采购退货TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 出仓AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退货BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 库存KToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 系统XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数据库连接SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帐号管理ZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 登陆日志DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 操作日志CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 退出XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 部门设置BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 全部关闭AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 权限设定QToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 重新登陆NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents 供应商资料ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 材料分类LToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 生产明细SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 材料ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 成品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 布料名称BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 报表打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 采购进仓报表CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 采购退货报表TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 出仓报表AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退货报表BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 生产单报表SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 材料库存报表LToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 成品库存报表PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 加工商报表JToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 供应商报表GToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 客户报表KToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 颜色报表YToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 布料报表BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 材料报表MToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 指定生产单报表ZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 工具TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 打印PToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 软件注册RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改系统信息XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
