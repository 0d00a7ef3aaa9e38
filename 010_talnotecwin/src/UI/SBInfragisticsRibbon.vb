' Builds and later trims an Infragistics ribbon, its popup menus, its application menu and an
' explorer bar, with every entry addressed by a string key. Every method takes a vAllowSelectGroup
' flag. When it is True the method creates the tab, group or tool and wires it in. When it is
' False the method looks the key up and hides whatever already exists, so one call sequence can
' both build the UI and withdraw entries. Containers come first: AddRibbonGroup and
' AddExplorerGroup return the group that the item methods then fill, and a Nothing group makes
' those methods skip placement. Tools are registered once as a root in the manager's Tools
' collection and then placed in a group by key.
Option Strict On
Option Explicit On

Namespace UI

    ''' <summary>
    ''' Holds no state of its own. Every member is Shared and acts only on the manager, explorer
    ''' bar, tab or group passed in, so the only required order is that a container exists before
    ''' the tools placed in it.
    ''' </summary>
    Public Class SBInfragisticsRibbon

        ''' <summary>
        ''' Forwards to AddRibbonButton. Its Object group parameter receives the RibbonGroup and so
        ''' takes the RibbonGroup branch. A Nothing ribbon group matches no branch there, and the
        ''' button ends up registered in the manager but placed nowhere.
        ''' </summary>
        Public Shared Sub AddCommandButton(ByVal vExplorerGroup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup,
                                            ByVal vUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager,
                                            ByVal vRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup,
                                            ByVal vKey As String,
                                            ByVal vCaption As String,
                                            ByVal vImage16 As System.Drawing.Bitmap,
                                            ByVal vImage32 As System.Drawing.Bitmap,
                                            ByVal vRibbonSize As Infragistics.Win.UltraWinToolbars.RibbonToolSize,
                                            ByVal vAllowSelectGroup As Boolean)

            AddRibbonButton(vUltraManager, vRibbonGroup, vKey, vCaption, vImage16, vImage32, vRibbonSize, vAllowSelectGroup)

        End Sub

        ''' <summary>
        ''' Forwards to AddRibbonState in the same way as AddCommandButton does. vChecked only takes
        ''' effect if AddRibbonState creates the tool on this call.
        ''' </summary>
        Public Shared Sub AddStateButton(ByVal vExplorerGroup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup,
                                         ByVal vUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager,
                                         ByVal vRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup,
                                         ByVal vKey As String,
                                         ByVal vCaption As String,
                                         ByVal vImage16 As System.Drawing.Bitmap,
                                         ByVal vImage32 As System.Drawing.Bitmap,
                                         ByVal vRibbonSize As Infragistics.Win.UltraWinToolbars.RibbonToolSize,
                                         ByVal vChecked As Boolean,
                                         ByVal vAllowSelectGroup As Boolean)

            AddRibbonState(vUltraManager, vRibbonGroup, vKey, vCaption, vImage16, vImage32, vRibbonSize, vChecked, vAllowSelectGroup)

        End Sub


        ''' <summary>
        ''' Forwards to AddRibbonControlContainer to host voControl in the ribbon group under vKey.
        ''' Once the key exists, a later call changes only visibility and does not change the hosted
        ''' control.
        ''' </summary>
        Public Shared Sub AddControlContrainerTool(ByVal vExplorerGroup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup,
                                                   ByVal vUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager,
                                                   ByVal vRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup,
                                                   ByVal vKey As String,
                                                   ByVal vCaption As String,
                                                   ByVal vImage16 As System.Drawing.Bitmap,
                                                   ByVal vImage32 As System.Drawing.Bitmap,
                                                   ByVal vRibbonSize As Infragistics.Win.UltraWinToolbars.RibbonToolSize,
                                                   ByVal voControl As System.Windows.Forms.Control,
                                                   ByVal vAllowSelectGroup As Boolean)

            AddRibbonControlContainer(vUltraManager, vRibbonGroup, vKey, vCaption, vImage16, vImage32, vRibbonSize, voControl, vAllowSelectGroup)

        End Sub

        ''' <summary>
        ''' Returns the explorer bar group for vKey, or Nothing when asked to hide a key that was
        ''' never added. The result is meant to be passed straight to AddExplorerItem with the same
        ''' flag.
        ''' </summary>
        Public Shared Function AddExplorerGroup(ByVal voExplorer As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar,
                                                ByVal vKey As String,
                                                ByVal vCaption As String,
                                                ByVal vAllowSelectGroup As Boolean) As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
            Dim voGroup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = Nothing
            If vAllowSelectGroup Then
                ' Groups.Add runs without a prior Exists check, unlike AddRibbonGroup, so an
                ' explorer group key is expected to be added only once.
                voGroup = voExplorer.Groups.Add(vKey, vCaption)
            Else
                ' A hidden group is returned rather than Nothing so that AddExplorerItem, called
                ' next with the same False flag, can still reach the group's items and hide them
                ' too.
                If voExplorer.Groups.Exists(vKey) Then
                    voGroup = voExplorer.Groups.Item(vKey)
                    voGroup.Visible = False
                Else
                    ' Nothing here makes AddExplorerItem a no-op for every item meant for this
                    ' group.
                    voGroup = Nothing
                End If
            End If
            Return voGroup
        End Function
        ''' <summary>
        ''' Adds an item to the given explorer group, or hides an existing item with the same key. A
        ''' Nothing group turns the whole call into a no-op; AddExplorerGroup returns Nothing when
        ''' hiding a key that was never added.
        ''' </summary>
        Public Shared Sub AddExplorerItem(ByVal vGroup As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup,
                                          ByVal vKey As String,
                                          ByVal vCaption As String,
                                          ByVal vImage16 As System.Drawing.Bitmap,
                                          ByVal vImage32 As System.Drawing.Bitmap,
                                          ByVal vAllowSelectGroup As Boolean)
            If Not IsNothing(vGroup) Then
                If vAllowSelectGroup Then
                    Dim voItem As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem

                    voItem = vGroup.Items.Add(vKey, vCaption)
                    ' The 32-pixel bitmap goes to the large appearance and the 16-pixel bitmap to
                    ' the small one. Every tool method below uses the same pairing.
                    voItem.Settings.AppearancesLarge.Appearance.Image = vImage32
                    voItem.Settings.AppearancesSmall.Appearance.Image = vImage16

                Else
                    ' Hiding is keyed. If no item with vKey was ever added to this group, nothing
                    ' changes.
                    If vGroup.Items.Exists(vKey) Then
                        vGroup.Items.Item(vKey).Visible = False
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Creates a ribbon tab or hides an existing one. No tab is returned, so a caller fetches
        ''' it from Ribbon.Tabs by key before passing it to AddRibbonGroup.
        ''' </summary>
        Public Shared Sub AddRibbonTab(ByVal vUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager,
                                        ByVal vKey As String,
                                        ByVal vCaption As String,
                                        ByVal vAllowSelectGroup As Boolean)
            If vAllowSelectGroup Then
                Dim vTab As Infragistics.Win.UltraWinToolbars.RibbonTab
                ' Tabs.Add has no Exists check in front of it, so each tab key is expected to be
                ' added only once.
                vTab = vUltraManager.Ribbon.Tabs.Add(vKey)
                vTab.Caption = vCaption
            Else
                ' An unknown key is ignored on the hide path, so hiding a tab that was never built
                ' is harmless.
                If vUltraManager.Ribbon.Tabs.Exists(vKey) Then
                    vUltraManager.Ribbon.Tabs.Item(vKey).Visible = False
                End If
            End If
        End Sub

        ''' <summary>
        ''' Returns the ribbon group for vKey in three of four cases: a new group, an existing group
        ''' made visible again, or an existing group just hidden. Only hiding an absent key yields
        ''' Nothing. Example: a first call with True creates group X, a second call with False hides
        ''' and returns it, and a third call with True finds X, sets Visible back to True and
        ''' returns the same object, so tools already placed in it reappear with it.
        ''' </summary>
        Public Shared Function AddRibbonGroup(ByVal vRibbonTab As Infragistics.Win.UltraWinToolbars.RibbonTab,
                                              ByVal vKey As String,
                                              ByVal vCaption As String,
                                              ByVal vImage16 As System.Drawing.Bitmap,
                                              ByVal vAllowSelectGroup As Boolean) As Infragistics.Win.UltraWinToolbars.RibbonGroup
            Dim voRibbonGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup
            If vAllowSelectGroup Then
                If Not vRibbonTab.Groups.Exists(vKey) Then
                    voRibbonGroup = vRibbonTab.Groups.Add(vKey)
                    voRibbonGroup.Caption = vCaption
                    ' The 16-pixel image is the one the ribbon shows for this group when the group
                    ' is collapsed.
                    voRibbonGroup.Settings.CollapsedAppearance.Image = vImage16
                Else
                    ' An existing group is reused instead of being added again. This makes
                    ' repeated True calls idempotent and undoes an earlier hide.
                    voRibbonGroup = vRibbonTab.Groups.Item(vKey)
                    voRibbonGroup.Visible = True
                End If
            Else
                If vRibbonTab.Groups.Exists(vKey) Then
                    voRibbonGroup = vRibbonTab.Groups.Item(vKey)
                    ' Returning the hidden group rather than Nothing lets the tool methods below
                    ' also hide the instances it holds.
                    voRibbonGroup.Visible = False
                Else
                    ' A Nothing group fails every TypeOf test in AddRibbonButton, AddRibbonState
                    ' and AddRibbonControlContainer, so those methods touch only the root tool.
                    voRibbonGroup = Nothing
                End If
            End If
            Return voRibbonGroup
        End Function

        ''' <summary>
        ''' Adds a toggle entry to a popup menu, or hides it. The create path has no Exists check on
        ''' vKey, so each key is expected to be added only once. The hide path tolerates both a
        ''' missing key and a Nothing menu.
        ''' </summary>
        Public Shared Sub AddSubStateMenu(ByVal vUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager,
                                           ByVal vGroup As Infragistics.Win.UltraWinToolbars.PopupMenuTool,
                                           ByVal vKey As String,
                                           ByVal vCaption As String,
                                           ByVal vImage16 As System.Drawing.Bitmap,
                                           ByVal vImage32 As System.Drawing.Bitmap,
                                           ByVal vAllowSelectGroup As Boolean)
            If vAllowSelectGroup Then
                Dim vStateButtonTool As Infragistics.Win.UltraWinToolbars.StateButtonTool
                vStateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool(vKey)
                vStateButtonTool.SharedProps.Caption = vCaption
                vStateButtonTool.SharedProps.AppearancesLarge.Appearance.Image = vImage32
                vStateButtonTool.SharedProps.AppearancesSmall.Appearance.Image = vImage16

                ' The root tool has to be in the manager's Tools collection before AddTool can
                ' place an instance of it by key, so these two lines stay in this order.
                vUltraManager.Tools.Add(vStateButtonTool)
                vGroup.Tools.AddTool(vKey)

                ' DisplayToolImage is applied to the root tool after placement. It makes the menu
                ' entry show the tool's image rather than a check mark.
                vStateButtonTool.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
            Else

                ' Hiding covers both the root tool and its instance inside the menu. Either one
                ' may be absent, so each is checked separately.
                If vUltraManager.Tools.Exists(vKey) Then
                    vUltraManager.Tools.Item(vKey).SharedProps.Visible = False
                End If

                If Not IsNothing(vGroup) Then
                    If vGroup.Tools.Exists(vKey) Then
                        vGroup.Tools.Item(vKey).SharedProps.Visible = False
                    End If
                End If

            End If
        End Sub

        ''' <summary>
        ''' Adds a nested popup menu inside an existing popup menu, which gives a submenu. Later
        ''' calls can fill it by fetching the new tool from the manager's Tools by vKey and passing
        ''' it as their group. It has the same add-once expectation and the same hide behaviour as
        ''' AddSubStateMenu.
        ''' </summary>
        Public Shared Sub AddSubPopUpMenu(ByVal vUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager,
                                           ByVal vGroup As Infragistics.Win.UltraWinToolbars.PopupMenuTool,
                                           ByVal vKey As String,
                                           ByVal vCaption As String,
                                           ByVal vImage16 As System.Drawing.Bitmap,
                                           ByVal vImage32 As System.Drawing.Bitmap,
                                           ByVal vAllowSelectGroup As Boolean)
            If vAllowSelectGroup Then
                Dim vPopupMenuTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
                vPopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(vKey)
                vPopupMenuTool.SharedProps.Caption = vCaption
                vPopupMenuTool.SharedProps.AppearancesLarge.Appearance.Image = vImage32
                vPopupMenuTool.SharedProps.AppearancesSmall.Appearance.Image = vImage16

                vUltraManager.Tools.Add(vPopupMenuTool)
                vGroup.Tools.AddTool(vKey)

            Else

                If vUltraManager.Tools.Exists(vKey) Then
                    vUltraManager.Tools.Item(vKey).SharedProps.Visible = False
                End If

                If Not IsNothing(vGroup) Then
                    If vGroup.Tools.Exists(vKey) Then
                        vGroup.Tools.Item(vKey).SharedProps.Visible = False
                    End If
                End If

            End If
        End Sub

        ''' <summary>
        ''' Adds a popup menu tool to a ribbon group at the requested size, or shows or hides one
        ''' that already exists.
        ''' </summary>
        Public Shared Sub AddRibbonPopUpMenu(ByVal vUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager,
                                              ByVal vGroup As Infragistics.Win.UltraWinToolbars.RibbonGroup,
                                              ByVal vKey As String,
                                              ByVal vCaption As String,
                                              ByVal vImage16 As System.Drawing.Bitmap,
                                              ByVal vImage32 As System.Drawing.Bitmap,
                                              ByVal vRibbonSize As Infragistics.Win.UltraWinToolbars.RibbonToolSize,
                                              ByVal vAllowSelectGroup As Boolean)

            ' Creation happens only when the flag is True and the key is new. Every other case
            ' lands in Else, which sets Visible to the flag itself. Example: with True and an
            ' existing key the tool is re-shown (Visible = True); with False it is hidden (Visible
            ' = False). Calling twice with True therefore creates the tool once and simply
            ' re-shows it the second time.
            If vAllowSelectGroup And Not vUltraManager.Tools.Exists(vKey) Then
                Dim vPopupMenuTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool
                vPopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(vKey)
                vPopupMenuTool.SharedProps.Caption = vCaption

                vPopupMenuTool.SharedProps.AppearancesLarge.Appearance.Image = vImage32
                vPopupMenuTool.SharedProps.AppearancesSmall.Appearance.Image = vImage16

                vUltraManager.Tools.Add(vPopupMenuTool)
                ' PreferredSizeOnRibbon is set on the instance that AddTool returns, so the size
                ' belongs to this placement in this group.
                vGroup.Tools.AddTool(vKey).InstanceProps.PreferredSizeOnRibbon = vRibbonSize
            Else

                ' If the key was never created, both checks here are False and the call changes
                ' nothing.
                If vUltraManager.Tools.Exists(vKey) Then
                    vUltraManager.Tools.Item(vKey).SharedProps.Visible = vAllowSelectGroup
                End If

                ' The instance step is skipped only when vGroup is Nothing.
                If Not IsNothing(vGroup) Then
                    If vGroup.Tools.Exists(vKey) Then
                        vGroup.Tools.Item(vKey).SharedProps.Visible = vAllowSelectGroup
                    End If
                End If

            End If
        End Sub

        ''' <summary>
        ''' Adds a plain button, or shows or hides an existing one, using the same create-or-toggle
        ''' rule as AddRibbonPopUpMenu. vGroup is typed Object so that one body can place into
        ''' either a RibbonGroup or a PopupMenuTool. Any other value, including Nothing, leaves the
        ''' tool registered in the manager but placed nowhere.
        ''' </summary>
        Public Shared Sub AddRibbonButton(ByVal vUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager,
                                          ByVal vGroup As Object,
                                          ByVal vKey As String,
                                          ByVal vCaption As String,
                                          ByVal vImage16 As System.Drawing.Bitmap,
                                          ByVal vImage32 As System.Drawing.Bitmap,
                                          ByVal vRibbonSize As Infragistics.Win.UltraWinToolbars.RibbonToolSize,
                                          ByVal vAllowSelectGroup As Boolean)

            If vAllowSelectGroup And Not vUltraManager.Tools.Exists(vKey) Then
                Dim vPopupMenuTool As Infragistics.Win.UltraWinToolbars.ButtonTool
                vPopupMenuTool = New Infragistics.Win.UltraWinToolbars.ButtonTool(vKey)
                vPopupMenuTool.SharedProps.Caption = vCaption
                vPopupMenuTool.SharedProps.AppearancesLarge.Appearance.Image = vImage32
                vPopupMenuTool.SharedProps.AppearancesSmall.Appearance.Image = vImage16

                vUltraManager.Tools.Add(vPopupMenuTool)

                ' The TypeOf checks pick the group's own Tools collection. Both branches use
                ' AddTool by key, so the root registration above must already be done.
                If TypeOf vGroup Is Infragistics.Win.UltraWinToolbars.RibbonGroup Then
                    DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.RibbonGroup).Tools.AddTool(vKey).InstanceProps.PreferredSizeOnRibbon = vRibbonSize
                ElseIf TypeOf vGroup Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.PopupMenuTool).Tools.AddTool(vKey).InstanceProps.PreferredSizeOnRibbon = vRibbonSize
                End If
            Else
                ' Reached either for an existing key with the flag True, which re-shows the tool,
                ' or for any key with the flag False, which hides it.
                If vUltraManager.Tools.Exists(vKey) Then
                    vUltraManager.Tools.Item(vKey).SharedProps.Visible = vAllowSelectGroup
                End If

                ' Only the instance in the group passed on this call is toggled. Instances of the
                ' same key placed in other groups are not looked up here.
                If TypeOf vGroup Is Infragistics.Win.UltraWinToolbars.RibbonGroup Then
                    If DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.RibbonGroup).Tools.Exists(vKey) Then
                        DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.RibbonGroup).Tools.Item(vKey).SharedProps.Visible = vAllowSelectGroup
                    End If
                ElseIf TypeOf vGroup Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    If DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.PopupMenuTool).Tools.Exists(vKey) Then
                        DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.PopupMenuTool).Tools.Item(vKey).SharedProps.Visible = vAllowSelectGroup
                    End If
                End If

            End If
        End Sub

        ''' <summary>
        ''' Works like AddRibbonButton but with a StateButtonTool. vChecked is applied only when the
        ''' tool is created. Re-showing an existing key keeps whatever Checked state the tool has at
        ''' that moment.
        ''' </summary>
        Public Shared Sub AddRibbonState(ByVal vUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager,
                                          ByVal vGroup As Object,
                                          ByVal vKey As String,
                                          ByVal vCaption As String,
                                          ByVal vImage16 As System.Drawing.Bitmap,
                                          ByVal vImage32 As System.Drawing.Bitmap,
                                          ByVal vRibbonSize As Infragistics.Win.UltraWinToolbars.RibbonToolSize,
                                          ByVal vChecked As Boolean,
                                          ByVal vAllowSelectGroup As Boolean)

            If vAllowSelectGroup And Not vUltraManager.Tools.Exists(vKey) Then
                Dim vStateButtonTool As Infragistics.Win.UltraWinToolbars.StateButtonTool
                vStateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool(vKey)
                ' Checked is set before the tool is registered and placed, so the tool starts out
                ' in the requested state.
                vStateButtonTool.Checked = vChecked
                vStateButtonTool.SharedProps.Caption = vCaption
                vStateButtonTool.SharedProps.AppearancesLarge.Appearance.Image = vImage32
                vStateButtonTool.SharedProps.AppearancesSmall.Appearance.Image = vImage16

                vUltraManager.Tools.Add(vStateButtonTool)

                If TypeOf vGroup Is Infragistics.Win.UltraWinToolbars.RibbonGroup Then
                    DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.RibbonGroup).Tools.AddTool(vKey).InstanceProps.PreferredSizeOnRibbon = vRibbonSize
                ElseIf TypeOf vGroup Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.PopupMenuTool).Tools.AddTool(vKey).InstanceProps.PreferredSizeOnRibbon = vRibbonSize
                End If
            Else
                If vUltraManager.Tools.Exists(vKey) Then
                    vUltraManager.Tools.Item(vKey).SharedProps.Visible = vAllowSelectGroup
                End If

                If TypeOf vGroup Is Infragistics.Win.UltraWinToolbars.RibbonGroup Then
                    If DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.RibbonGroup).Tools.Exists(vKey) Then
                        DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.RibbonGroup).Tools.Item(vKey).SharedProps.Visible = vAllowSelectGroup
                    End If
                ElseIf TypeOf vGroup Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    If DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.PopupMenuTool).Tools.Exists(vKey) Then
                        DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.PopupMenuTool).Tools.Item(vKey).SharedProps.Visible = vAllowSelectGroup
                    End If
                End If

            End If
        End Sub

        ''' <summary>
        ''' Hosts a Windows Forms control as a tool and follows the same create-or-toggle rule.
        ''' voControl is attached only when the tool is created. A later call for an existing key
        ''' leaves the first control in place and changes only visibility.
        ''' </summary>
        Public Shared Sub AddRibbonControlContainer(ByVal vUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager,
                                                     ByVal vGroup As Object,
                                                     ByVal vKey As String,
                                                     ByVal vCaption As String,
                                                     ByVal vImage16 As System.Drawing.Bitmap,
                                                     ByVal vImage32 As System.Drawing.Bitmap,
                                                     ByVal vRibbonSize As Infragistics.Win.UltraWinToolbars.RibbonToolSize,
                                                     ByVal voControl As System.Windows.Forms.Control,
                                                     ByVal vAllowSelectGroup As Boolean)

            If vAllowSelectGroup And Not vUltraManager.Tools.Exists(vKey) Then
                Dim vControlContainerTool As Infragistics.Win.UltraWinToolbars.ControlContainerTool
                vControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool(vKey)
                ' The container tool displays voControl in place of a plain button face.
                vControlContainerTool.Control = voControl
                vControlContainerTool.SharedProps.Caption = vCaption
                vControlContainerTool.SharedProps.AppearancesLarge.Appearance.Image = vImage32
                vControlContainerTool.SharedProps.AppearancesSmall.Appearance.Image = vImage16

                vUltraManager.Tools.Add(vControlContainerTool)
                If TypeOf vGroup Is Infragistics.Win.UltraWinToolbars.RibbonGroup Then
                    DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.RibbonGroup).Tools.AddTool(vKey).InstanceProps.PreferredSizeOnRibbon = vRibbonSize
                ElseIf TypeOf vGroup Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.PopupMenuTool).Tools.AddTool(vKey).InstanceProps.PreferredSizeOnRibbon = vRibbonSize
                End If
            Else

                If vUltraManager.Tools.Exists(vKey) Then
                    vUltraManager.Tools.Item(vKey).SharedProps.Visible = vAllowSelectGroup
                End If

                If TypeOf vGroup Is Infragistics.Win.UltraWinToolbars.RibbonGroup Then
                    If DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.RibbonGroup).Tools.Exists(vKey) Then
                        DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.RibbonGroup).Tools.Item(vKey).SharedProps.Visible = vAllowSelectGroup
                    End If
                ElseIf TypeOf vGroup Is Infragistics.Win.UltraWinToolbars.PopupMenuTool Then
                    If DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.PopupMenuTool).Tools.Exists(vKey) Then
                        DirectCast(vGroup, Infragistics.Win.UltraWinToolbars.PopupMenuTool).Tools.Item(vKey).SharedProps.Visible = vAllowSelectGroup
                    End If
                End If

            End If
        End Sub

        ''' <summary>
        ''' Adds a button to the left tool area of the ribbon's application menu, or shows or hides
        ''' it. It is declared Friend, so only code in the same assembly can call it.
        ''' </summary>
        Friend Shared Sub AddApplicationMenuButton(ByVal vUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager,
                                          ByVal vKey As String,
                                          ByVal vCaption As String,
                                          ByVal vImage16 As System.Drawing.Bitmap,
                                          ByVal vImage32 As System.Drawing.Bitmap,
                                          ByVal vAllowSelectGroup As Boolean)

            ' Holds the key for the final placement step. On the create path it is the new tool's
            ' Key, and on the other path it is vKey.
            Dim vCheckKey As String

            ' Same create-or-toggle rule as AddRibbonButton: a True flag with an existing key goes
            ' to Else and re-shows the tool instead of creating it again.
            If vAllowSelectGroup And Not vUltraManager.Tools.Exists(vKey) Then
                Dim vPopupMenuTool As Infragistics.Win.UltraWinToolbars.ButtonTool
                vPopupMenuTool = New Infragistics.Win.UltraWinToolbars.ButtonTool(vKey)
                vPopupMenuTool.SharedProps.Caption = vCaption
                vPopupMenuTool.SharedProps.AppearancesLarge.Appearance.Image = vImage32
                vPopupMenuTool.SharedProps.AppearancesSmall.Appearance.Image = vImage16

                vUltraManager.Tools.Add(vPopupMenuTool)
                vCheckKey = vPopupMenuTool.Key
            Else
                If vUltraManager.Tools.Exists(vKey) Then
                    vUltraManager.Tools.Item(vKey).SharedProps.Visible = vAllowSelectGroup
                End If
                ' With a False flag and a key that was never created, the Exists test below fails
                ' and nothing is added to the application menu.
                vCheckKey = vKey
            End If

            ' Runs on both paths, so the application menu gets one instance of the key once the
            ' root tool is registered, whether it was just created, already existed or is being
            ' hidden. Visibility comes from the root tool's SharedProps.Visible set above.
            If vUltraManager.Tools.Exists(vCheckKey) AndAlso Not vUltraManager.Ribbon.ApplicationMenu.ToolAreaLeft.Tools.Exists(vCheckKey) Then
                vUltraManager.Ribbon.ApplicationMenu.ToolAreaLeft.Tools.AddTool(vCheckKey)
            End If

        End Sub

    End Class

End Namespace
