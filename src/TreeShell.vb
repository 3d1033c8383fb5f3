''' <summary>
''' What the two shells share: a click on a node of TreeView1 opens its screen (selectTree) in the
''' shell's ChildPanel, MDIexpress's SplitContainer1.Panel2 or MDIParent1's GroupBox2.
''' </summary>
Public MustInherit Class TreeShell
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The node texts are the keys selectTree switches on. A node's parent text decides whether the
    ''' node starts a help program instead of opening a screen.
    ''' </summary>
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    ''' <summary>
    ''' selectTree writes the clicked node's text here before any permission or open-copy check, so
    ''' the label changes even when no screen opens.
    ''' </summary>
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' This instance is used only by selectTree, for CheckPopedom calls with DataStr.username and a
    ''' permission name. Several nodes share one permission name: "快递单" gates four nodes and "银行单据"
    ''' gates six.
    ''' </summary>
    Private objdbole As New databaseOle

    ''' <summary>The panel the screens open in.</summary>
    Protected MustOverride ReadOnly Property ChildPanel As Control

    ''' <summary>
    ''' The handler is attached before MyBase.OnLoad raises Load, so any screen a derived shell adds
    ''' to its panel in a Load handler also passes through ChildPanel_ControlAdded. ChildPanel is
    ''' read here, so the derived shell's override must already return its panel when the form
    ''' loads.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        AddHandler ChildPanel.ControlAdded, AddressOf ChildPanel_ControlAdded
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>A screen added to the panel keeps the place selectTree gives it (Mono's Show would
    ''' move a CenterScreen form to the centre of the screen); one larger than the panel opens
    ''' maximised in it (ChildForm_Load), as centred its toolbars would lie outside the panel.</summary>
    Private Sub ChildPanel_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs)
        ' Controls that are not forms are added untouched. Adding comes before Show in selectTree,
        ' so StartPosition and the Load hook are in place before the screen's first Show.
        If TypeOf e.Control Is Form Then
            ' StartPosition is read when the form is first shown, so it has to be set here at Add
            ' time; setting it in Load would come too late.
            CType(e.Control, Form).StartPosition = FormStartPosition.Manual
            ' Load fires once per form instance, on its first Show, so ChildForm_Load runs once
            ' per screen. It runs after selectTree has set Left and Top.
            AddHandler CType(e.Control, Form).Load, AddressOf ChildForm_Load
        End If
    End Sub

    ''' <summary>Maximised, a screen larger than the panel keeps its designed size as its scroll area
    ''' (its anchored parts would otherwise lie on each other), shown from its top (toolbar) though Mono
    ''' scrolls to the focused control. Under Mono a screen maximised before it was added (by selectTree
    ''' or its designer) has already taken the panel's size, so a new copy gives the designed one. The
    ''' home page, docked to fill the panel, is left as it is.</summary>
    Private Sub ChildForm_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The handler is attached to each child form separately, so sender is always the screen
        ' being loaded.
        Dim frm As Form = CType(sender, Form)
        ' Any Dock value other than None returns at once, so a docked screen never gets a scroll
        ' area or a forced maximise.
        If frm.Dock <> DockStyle.None Then Exit Sub
        ' For a screen that is not yet maximised, its current size is taken as the designed size.
        Dim designed As Size = frm.Size
        If frm.WindowState = FormWindowState.Maximized Then
            ' The throwaway copy runs its type's parameterless constructor but is never shown, and
            ' Using disposes it. Its ClientSize serves only as the size to compare and scroll
            ' over.
            Using copy As Form = CType(Activator.CreateInstance(frm.GetType()), Form)
                designed = copy.ClientSize
            End Using
        End If
        ' Either dimension alone triggers this. With a panel of 800x600, a screen of 700x650 fits
        ' in width but not in height, so it is maximised with a 700x650 scroll area and scrolls
        ' only vertically. A screen of exactly 800x600 is left as selectTree placed it. The
        ' comparison happens once, at Load, and later resizing of the panel does not revisit it.
        If designed.Width > ChildPanel.ClientSize.Width OrElse designed.Height > ChildPanel.ClientSize.Height Then
            frm.AutoScrollMinSize = designed
            ' Maximised inside its parent panel, the screen fills the panel's client area, so the
            ' possibly negative Left and Top from selectTree no longer decide where it shows.
            frm.WindowState = FormWindowState.Maximized
            ' BeginInvoke queues the reset to run after Load and the rest of showing have
            ' finished. It therefore comes after any scroll to the focused control. A direct
            ' assignment here would be overridden by that later scroll.
            frm.BeginInvoke(Sub() frm.AutoScrollPosition = Point.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Setting SelectedNode from e.Node makes selectTree act on the node under the mouse, whichever
    ''' button was used. Because this handles clicks rather than selection changes, clicking the
    ''' node that is already selected still runs selectTree, which fronts or reopens its screen.
    ''' </summary>
    Private Sub TreeView1_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick
        TreeView1.SelectedNode = e.Node
        ' Every click runs selectTree, group nodes included. A node whose text matches no Case
        ' only changes the label.
        selectTree()
    End Sub

    ''' <summary>
    ''' True, and the open copy brought to front, when a form of that name (compared without case) is
    ''' open in ChildPanel.
    ''' </summary>
    Private Function GetContrlState(ByVal name As String) As Boolean
        ' Matching uses each open form's Name property, so the string passed must equal the Name
        ' the screen carries, which need not be its node text or class name. Only the first match
        ' is brought forward.
        For Each frm As Form In ChildPanel.Controls.OfType(Of Form)()
            If String.Equals(frm.Name, name, StringComparison.OrdinalIgnoreCase) Then
                ' BringToFront only changes the screen's z-order within the panel. The existing
                ' copy keeps its state and is neither reloaded nor resized.
                frm.BringToFront()
                Return True
            End If
        Next
        ' An empty panel, or one holding only non-form controls, gives False.
        Return False
    End Function

    ''' <summary>Closes an open copy of the named form in ChildPanel, so a fresh one opens.</summary>
    Private Function GetContrlStateClose(ByVal name As String) As Boolean
        ' The loop walks a ToList snapshot. Close, for a shown modeless form, disposes it and
        ' takes it out of ChildPanel.Controls, so the collection being enumerated is not the one
        ' that changes.
        For Each frm As Form In ChildPanel.Controls.OfType(Of Form)().ToList()
            If String.Equals(frm.Name, name, StringComparison.OrdinalIgnoreCase) Then
                ' selectTree goes on to open a new copy whatever this returns. If a FormClosing
                ' handler cancels the close, the old copy stays open beside the new one.
                frm.Close()
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The clicked node's text picks one Case. Most cases follow the same steps: check a permission
    ''' with CheckPopedom, look for an open copy, then create the screen, make it a borderless
    ''' child, add it to ChildPanel (which triggers ChildPanel_ControlAdded), centre it, Show it and
    ''' bring it to front. Cases calling GetContrlState keep one copy and just front it. Cases
    ''' calling GetContrlStateClose close any open copy and always open a new one.
    ''' </summary>
    Private Sub selectTree()
        ToolStripLabel1.Text = "当前正在操作窗口—" + TreeView1.SelectedNode.Text
        Try
            ' For a root node, Parent is Nothing, so reading its Text throws. The empty Catch
            ' below swallows that, and root nodes go straight on to the Select Case.
            If TreeView1.SelectedNode.Parent.Text = "软件帮助视频" Then
                ' DirectoryPath is the folder holding the running application's executable, so the
                ' help programs are looked for beside it.
                Dim path1 As String = My.Application.Info.DirectoryPath
                ' Each help node maps to an executable named after the node: node text "X" starts
                ' DirectoryPath & "\help\X.exe". If Process.Start throws, the error message is
                ' shown and the Sub exits without matching the Cases below.
                Try
                    System.Diagnostics.Process.Start(path1 & "\help\" & TreeView1.SelectedNode.Text & ".exe")
                Catch ex2 As Exception
                    MessageBox.Show(ex2.Message)
                End Try
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        ' Matching is an exact string comparison and the first matching Case wins. Backslashes in
        ' node texts such as "查询收据\送货单" are ordinary characters, since VB strings have no escape
        ' sequences.
        Select Case TreeView1.SelectedNode.Text
            Case "顺丰"
                ' This case makes no permission check and does not use ChildPanel. The form shows
                ' as a separate top-level window, untouched by ChildPanel_ControlAdded and
                ' ChildForm_Load, and each click opens one more.
                Dim FRM11 = New frm_expressnew
                FRM11.Show()
            Case "用户权限"
                ' When CheckPopedom returns False, selectTree ends with nothing opened and no
                ' message from this code.
                Dim bool = objdbole.CheckPopedom(DataStr.username, "用户权限")
                If bool Then
                Else
                    Exit Sub
                End If
                ' The open copy is looked for by the Name "员工权限", not by the node text or the
                ' class name 用户权限.
                If GetContrlState("员工权限") Then
                    Exit Sub
                End If
                If GetContrlState("员工权限") Then
                    Exit Sub
                End If
                ' A new instance is made each time control gets past the checks above.
                Dim frm = New 用户权限
                ' TopLevel = False makes the form a non-top-level child, which Controls.Add
                ' requires of a Form; a top-level form added to a control collection throws
                ' ArgumentException (and Mono refuses an MDI child whose parent is not the panel's).
                frm.TopLevel = False
                ' Without a border the screen sits flush in the panel, with no title bar or frame
                ' of its own.
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ' Adding raises ChildPanel.ControlAdded, which sets StartPosition to Manual and
                ' hooks Load. Both happen before Left, Top and Show below.
                ChildPanel.Controls.Add(frm)

                ' Centres the form in Panel2. "/" yields a Double, which is rounded to even when
                ' assigned: a panel width of 1000 and a form width of 801 give 99.5, stored as
                ' 100. A form wider than the panel gets a negative offset: (600 - 800) / 2 = -100,
                ' and then opens maximised in the panel (ChildForm_Load).
                frm.Left = (ChildPanel.Width - frm.Width) / 2
                ' Vertical centring works like the horizontal one: a panel 600 high and a form 450
                ' high give Top = 75.
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                ' The first Show raises Load, which runs ChildForm_Load. That may maximise the
                ' screen with a scroll area if it is larger than the panel.
                frm.Show()
                ' A newly added control sits at the back of the panel's z-order, so without this
                ' the new screen could open behind screens already there.
                frm.BringToFront()
            ' The same steps as the "用户权限" case, with permission "系统日志" and the open copy looked
            ' for by the Name "frm_log".
            Case "系统日志"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "系统日志")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("frm_log") Then
                    Exit Sub
                End If
                If GetContrlState("frm_log") Then
                    Exit Sub
                End If
                Dim frm = New Frm_log
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' "快递单" and "开快递单" open the same screen under the same permission and Name. Whichever
            ' node is clicked while one copy is open only fronts that copy.
            Case "快递单"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "快递单")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("frm_expressnew") Then
                    Exit Sub
                End If
                If GetContrlState("frm_expressnew") Then
                    Exit Sub
                End If
                Dim frm = New frm_expressnew
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "开快递单"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "快递单")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("frm_expressnew") Then
                    Exit Sub
                End If
                If GetContrlState("frm_expressnew") Then
                    Exit Sub
                End If
                Dim frm = New frm_expressnew
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' This template screen is gated by the "快递单" permission, not a permission of its own.
            Case "快递单模板"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "快递单")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_kdmb") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_kdmb") Then
                    Exit Sub
                End If
                Dim frm = New Frm_kdmb
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "寄件人信息"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "寄件人信息")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_jjrinfo") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_jjrinfo") Then
                    Exit Sub
                End If
                Dim frm = New Frm_jjrinfo
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' The permission name "汇总查询打印" differs from the node text.
            Case "送货汇总"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "汇总查询打印")
                If bool Then
                Else
                    Exit Sub
                End If

                ' From here on, this case closes any open copy found by Name, so the screen always
                ' starts new. Whatever either call returns, control continues to create the
                ' screen.
                If GetContrlStateClose("frm_shhz") Then
                Else
                    If GetContrlStateClose("frm_shhz") Then
                    End If
                End If

                Dim frm = New Frm_shhz
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' "收款单" has no permission check; anyone who clicks it gets a new copy, and any open
            ' one is closed first.
            Case "收款单"
                If GetContrlStateClose("收款单") Then
                Else
                    If GetContrlStateClose("收款单") Then
                    End If
                End If

                Dim frm = New 收款单
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "库存查询"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "库存查询打印")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlStateClose("Frm_kccc") Then
                Else
                    If GetContrlStateClose("Frm_kccc") Then
                    End If
                End If

                Dim frm = New Frm_kccc
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' The node text holds a literal backslash. The permission checked is "查询".
            Case "查询收据\送货单"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "查询")
                If bool Then
                Else
                    Exit Sub
                End If

                If GetContrlStateClose("Frm_selectSKbill") Then
                Else
                    If GetContrlStateClose("Frm_selectSKbill") Then
                    End If
                End If

                Dim frm = New Frm_selectSKbill
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
                ' Setting Maximized after Show comes after ChildForm_Load has run on the
                ' normal-sized screen. So this screen fills the panel even when it is smaller than
                ' the panel, and it only gets a scroll area if Load gave it one.
                frm.WindowState = FormWindowState.Maximized
            Case "送货明细\对帐单"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "对帐单查询打印")
                If bool Then
                Else
                    Exit Sub
                End If

                If GetContrlStateClose("Frm_shmx") Then
                Else
                    If GetContrlStateClose("Frm_shmx") Then
                    End If
                End If

                Dim frm = New Frm_shmx
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' This case, like "客户往来帐务明细" and "客户应收汇总" below, has no permission check and always
            ' reopens a new copy.
            Case "送货应收情况"
                If GetContrlStateClose("Frm_shysqk") Then
                Else
                    If GetContrlStateClose("Frm_shysqk") Then
                    End If
                End If

                Dim frm = New Frm_shysqk
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "客户往来帐务明细"
                If GetContrlStateClose("Frm_kfwlzwmx") Then
                Else
                    If GetContrlStateClose("Frm_kfwlzwmx") Then
                    End If
                End If

                Dim frm = New Frm_kfwlzwmx
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "客户应收汇总"
                If GetContrlStateClose("Frm_kfyshz") Then
                Else
                    If GetContrlStateClose("Frm_kfyshz") Then
                    End If
                End If

                Dim frm = New Frm_kfyshz
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)


                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' Back to the keep-one-copy pattern: an open copy whose Name is "Frm_showproduct" is
            ' fronted and nothing new opens.
            Case "商品资料"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "商品资料")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_showproduct") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_showproduct") Then
                    Exit Sub
                End If

                Dim frm = New Frm_showproduct
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "客户资料"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "客户资料")
                If bool Then
                Else
                    Exit Sub
                End If

                If GetContrlState("Frm_sjrinfo") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_sjrinfo") Then
                    Exit Sub
                End If
                Dim frm = New Frm_sjrinfo
                frm.TopLevel = False
                ' Setting WindowState before Add makes ChildForm_Load take the designed size from
                ' a new copy of the type. Once shown maximised the screen fills the panel, so the
                ' centring below does not decide where it ends up.
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "公司资料"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "公司资料")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_Company") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_Company") Then
                    Exit Sub
                End If
                Dim frm = New Frm_Company
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' The node text and the permission name are the same string, backslash included.
            Case "收据\送货单"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "收据\送货单")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_sksj") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_sksj") Then
                    Exit Sub
                End If
                Dim frm = New Frm_sksj
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' The permission checked is "模板", which differs from the node text.
            Case "收据\送货单\模板"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "模板")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_mb_sksj") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_mb_sksj") Then
                    Exit Sub
                End If
                Dim frm = New Frm_mb_sksj
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "系统用户"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "系统用户")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_systemUser") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_systemUser") Then
                    Exit Sub
                End If
                Dim frm = New Frm_systemUser
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' This template is gated by the "快递单" permission, like the express-form nodes above.
            Case "发货单模板"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "快递单")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_ffdmb") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_ffdmb") Then
                    Exit Sub
                End If
                Dim frm = New Frm_ffdmb
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' Unlike "支票" below, this screen is not set to Maximized beforehand. It is maximised
            ' only if ChildForm_Load finds it larger than the panel.
            Case "支票模板"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "银行单据")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_mb_zp") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_mb_zp") Then
                    Exit Sub
                End If
                Dim frm = New Frm_mb_zp
                frm.TopLevel = False
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "支票"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "银行单据")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_zp") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_zp") Then
                    Exit Sub
                End If
                Dim frm = New Frm_zp
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' "进帐单" and the four bank-slip cases around it all share the "银行单据" permission, so one
            ' grant opens every one of them.
            Case "进帐单"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "银行单据")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_jzd") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_jzd") Then
                    Exit Sub
                End If
                Dim frm = New Frm_jzd
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "进帐单模板"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "银行单据")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_mb_jzd") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_mb_jzd") Then
                    Exit Sub
                End If
                Dim frm = New Frm_mb_jzd
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "业务委托书"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "银行单据")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_ywwts") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_ywwts") Then
                    Exit Sub
                End If
                Dim frm = New Frm_ywwts
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "业务委托书模板"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "银行单据")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_mb_ywwts") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_mb_ywwts") Then
                    Exit Sub
                End If
                Dim frm = New Frm_mb_ywwts
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' The two "电汇凭证" cases make no permission check. Each keeps one copy by Name and
            ' pre-maximises the screen.
            Case "电汇凭证模板"
                If GetContrlState("Frm_mb_dhpz") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_mb_dhpz") Then
                    Exit Sub
                End If
                Dim frm = New Frm_mb_dhpz
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "电汇凭证"
                If GetContrlState("Frm_dhpz") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_dhpz") Then
                    Exit Sub
                End If
                Dim frm = New Frm_dhpz
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' "软件注册" also opens without a permission check.
            Case "软件注册"
                If GetContrlState("Frm_Regedit") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_Regedit") Then
                    Exit Sub
                End If
                Dim frm = New Frm_Regedit
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            Case "商品资料"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "商品资料")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_product") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_product") Then
                    Exit Sub
                End If
                Dim frm = New Frm_showproduct
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' Only users passing the "数据清空" permission check reach this screen; an open copy is
            ' fronted rather than duplicated.
            Case "数据清空"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "数据清空")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("数据清空") Then
                    Exit Sub
                End If
                If GetContrlState("数据清空") Then
                    Exit Sub
                End If
                Dim frm = New 数据清空
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' "类别" opens without a permission check and is found again by the Name "类别".
            Case "类别"
                If GetContrlState("类别") Then
                    Exit Sub
                End If
                If GetContrlState("类别") Then
                    Exit Sub
                End If
                Dim frm = New 类别
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' The permission name "数据备分恢复" differs from the node text.
            Case "数据库备分、恢复"
                Dim bool = objdbole.CheckPopedom(DataStr.username, "数据备分恢复")
                If bool Then
                Else
                    Exit Sub
                End If
                If GetContrlState("Frm_backup") Then
                    Exit Sub
                End If
                If GetContrlState("Frm_backup") Then
                    Exit Sub
                End If
                Dim frm = New Frm_backup
                frm.TopLevel = False
                frm.WindowState = FormWindowState.Maximized
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                ChildPanel.Controls.Add(frm)

                frm.Left = (ChildPanel.Width - frm.Width) / 2
                frm.Top = (ChildPanel.Height - frm.Height) / 2
                frm.Show()
                frm.BringToFront()
            ' Every other node text, group nodes included, ends here. The label has already
            ' changed, but nothing opens and the panel is untouched.
            Case Else
                Exit Select
        End Select
    End Sub
End Class
