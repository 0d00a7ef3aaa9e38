' Shared helpers that build an UltraToolbarsManager's tools by key and adjust them. Each
' ToolBarAdd/ToolbarAdd function looks the key up in the manager's root Tools: when it is missing,
' it creates a tool of its own type with caption and images, registers it in the manager, and
' optionally places an instance in a given ToolsCollection; when it exists, it returns the
' registered tool unchanged. SetComboBoxToolSelectedItemByStringValue then selects an entry in a
' combo built this way, and RemoveCustomizationFromToolbarsManager locks the manager's toolbars
' against runtime changes.
Imports System.Drawing

''' <summary>
''' Holds no state; every member is Shared and works only on the manager and collections passed in.
''' </summary>
Public Class SBInfragisticsToolbar

    ''' <summary>
    ''' Returns the PopupMenuTool registered under vKey, creating it only on first use; the returned
    ''' menu's own Tools collection can then be passed as voTools when adding the menu's items.
    ''' </summary>
    Public Shared Function ToolBarAddPopUpTool(ByVal voUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager, _
                                         ByVal voTools As Infragistics.Win.UltraWinToolbars.ToolsCollection, _
                                         ByVal vKey As String, _
                                         ByVal vCaption As String, _
                                         ByVal vImageSmall As Bitmap, _
                                         ByVal vImageLarge As Bitmap, _
                                         ByVal vIsFirstInGroup As Boolean) _
                                       As Infragistics.Win.UltraWinToolbars.PopupMenuTool

        Dim loTool As Infragistics.Win.UltraWinToolbars.PopupMenuTool

        ' The key is checked in the manager's root Tools, not in voTools, and the instance in
        ' voTools is added only on the branch that creates the tool. Calling twice with the same
        ' key therefore places one instance in voTools, on the first call.
        If voUltraManager.Tools.Exists(vKey) = False Then

            ' ----------------------------------------------------------------------------
            ' Create a new menu item and add it to the collection
            ' ----------------------------------------------------------------------------
            '
            loTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool(vKey)

            ' ----------------------------------------------------------------------------
            ' Set the new menu properties
            ' ----------------------------------------------------------------------------
            '
            loTool.SharedProps.Caption = vCaption
            ' Images may be Nothing; they are assigned as given, leaving that appearance without
            ' an image.
            loTool.SharedProps.AppearancesSmall.Appearance.Image = vImageSmall
            loTool.SharedProps.AppearancesLarge.Appearance.Image = vImageLarge

            ' The tool has to be registered in the manager before AddTool(vKey) below, which
            ' creates its instance from the root tool with that key.
            voUltraManager.Tools.Add(loTool)

            '// now add that tool to the menus instance of tools collection
            If Not IsNothing(voTools) Then
                ' voTools may be a toolbar's or a menu's Tools; with Nothing the tool is only
                ' registered, placed nowhere, and vIsFirstInGroup is ignored.
                voTools.AddTool(vKey)
                '// do other stuff with the properties
                voTools.Item(vKey).InstanceProps.IsFirstInGroup = vIsFirstInGroup
            End If

        Else

            ' An existing tool is returned as it stands: this call's caption, images and
            ' vIsFirstInGroup are not applied. DirectCast throws InvalidCastException when the key
            ' belongs to a tool of another type, such as a ButtonTool.
            loTool = DirectCast(voUltraManager.Tools.Item(vKey), Infragistics.Win.UltraWinToolbars.PopupMenuTool)

        End If

        Return loTool

    End Function

    ''' <summary>
    ''' Same create-or-fetch steps as ToolBarAddPopUpTool for a StateButtonTool, with one extra
    ''' step: its menu display style follows from the images given.
    ''' </summary>
    Public Shared Function ToolBarAddStateButtonTool(ByVal voUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager, _
                                         ByVal voTools As Infragistics.Win.UltraWinToolbars.ToolsCollection, _
                                         ByVal vKey As String, _
                                         ByVal vCaption As String, _
                                         ByVal vImageSmall As Bitmap, _
                                         ByVal vImageLarge As Bitmap, _
                                         ByVal vIsFirstInGroup As Boolean) _
                                       As Infragistics.Win.UltraWinToolbars.StateButtonTool

        Dim loTool As Infragistics.Win.UltraWinToolbars.StateButtonTool

        ' Example: a first call with key "Bold" creates and registers the tool; a second call with
        ' "Bold" and another caption returns that same tool with its first caption.
        If voUltraManager.Tools.Exists(vKey) = False Then

            ' ----------------------------------------------------------------------------
            ' Create a new menu item and add it to the collection
            ' ----------------------------------------------------------------------------
            '
            loTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool(vKey)

            ' ----------------------------------------------------------------------------
            ' Set the new menu properties
            ' ----------------------------------------------------------------------------
            '
            loTool.SharedProps.Caption = vCaption
            loTool.SharedProps.AppearancesSmall.Appearance.Image = vImageSmall
            loTool.SharedProps.AppearancesLarge.Appearance.Image = vImageLarge

            voUltraManager.Tools.Add(loTool)

            '// now add that tool to the menus instance of tools collection
            If Not IsNothing(voTools) Then
                voTools.AddTool(vKey)
                '// do other stuff with the properties
                voTools.Item(vKey).InstanceProps.IsFirstInGroup = vIsFirstInGroup
            End If

            ' Or evaluates both tests; one image is enough to show the tool's image in menus,
            ' otherwise a checkmark shows the checked state. Example: vImageSmall set and
            ' vImageLarge Nothing gives DisplayToolImage; both Nothing gives DisplayCheckmark.
            If Not IsNothing(vImageSmall) Or Not IsNothing(vImageLarge) Then
                loTool.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
            Else
                loTool.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayCheckmark
            End If
        Else

            ' The display style is chosen only on creation, so a fetched tool keeps the style it
            ' already has.
            loTool = DirectCast(voUltraManager.Tools.Item(vKey), Infragistics.Win.UltraWinToolbars.StateButtonTool)

        End If

        Return loTool

    End Function

#Region " Button "

    ''' <summary>
    ''' Creates or fetches a plain ButtonTool; unlike the state button, no menu display style is
    ''' chosen here.
    ''' </summary>
    Public Shared Function ToolBarAddButtonTool(ByVal voUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager, _
                                          ByVal voTools As Infragistics.Win.UltraWinToolbars.ToolsCollection, _
                                          ByVal vKey As String, _
                                          ByVal vCaption As String, _
                                          ByVal vImageSmall As Bitmap, _
                                          ByVal vImageLarge As Bitmap, _
                                          ByVal vIsFirstInGroup As Boolean) _
                                        As Infragistics.Win.UltraWinToolbars.ButtonTool

        Dim loTool As Infragistics.Win.UltraWinToolbars.ButtonTool

        If voUltraManager.Tools.Exists(vKey) = False Then

            ' ----------------------------------------------------------------------------
            ' Create a new menu item and add it to the collection
            ' ----------------------------------------------------------------------------
            '
            loTool = New Infragistics.Win.UltraWinToolbars.ButtonTool(vKey)

            ' ----------------------------------------------------------------------------
            ' Set the new menu properties
            ' ----------------------------------------------------------------------------
            '
            loTool.SharedProps.Caption = vCaption
            ' SharedProps values belong to the tool, not to one instance, so the caption and
            ' images set here show wherever this key is later added.
            loTool.SharedProps.AppearancesSmall.Appearance.Image = vImageSmall
            loTool.SharedProps.AppearancesLarge.Appearance.Image = vImageLarge

            voUltraManager.Tools.Add(loTool)

            '// now add that tool to the menus instance of tools collection
            If Not IsNothing(voTools) Then
                ' IsFirstInGroup sits in InstanceProps, so the group start applies only to this
                ' instance in voTools; other instances of the same key keep their own setting.
                voTools.AddTool(vKey)
                '// do other stuff with the properties
                voTools.Item(vKey).InstanceProps.IsFirstInGroup = vIsFirstInGroup
            End If

        Else

            ' Returning the registered tool lets the caller adjust it further; nothing it already
            ' has is overwritten here.
            loTool = DirectCast(voUltraManager.Tools.Item(vKey), Infragistics.Win.UltraWinToolbars.ButtonTool)

        End If

        Return loTool

    End Function

#End Region

#Region " Label "

    ''' <summary>
    ''' LabelTool version of the same create-or-fetch steps by key, with caption and images set only
    ''' when the tool is new.
    ''' </summary>
    Public Shared Function ToolbarAddLabelTool(ByVal voUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager, _
                                          ByVal voTools As Infragistics.Win.UltraWinToolbars.ToolsCollection, _
                                          ByVal vKey As String, _
                                          ByVal vCaption As String, _
                                          ByVal vImageSmall As Bitmap, _
                                          ByVal vImageLarge As Bitmap, _
                                          ByVal vIsFirstInGroup As Boolean) _
                                        As Infragistics.Win.UltraWinToolbars.LabelTool

        Dim loTool As Infragistics.Win.UltraWinToolbars.LabelTool

        If voUltraManager.Tools.Exists(vKey) = False Then

            ' ----------------------------------------------------------------------------
            ' Create a new menu item and add it to the collection
            ' ----------------------------------------------------------------------------
            '
            loTool = New Infragistics.Win.UltraWinToolbars.LabelTool(vKey)

            ' ----------------------------------------------------------------------------
            ' Set the new menu properties
            ' ----------------------------------------------------------------------------
            '
            loTool.SharedProps.Caption = vCaption
            loTool.SharedProps.AppearancesSmall.Appearance.Image = vImageSmall
            loTool.SharedProps.AppearancesLarge.Appearance.Image = vImageLarge

            voUltraManager.Tools.Add(loTool)

            '// now add that tool to the menus instance of tools collection
            If Not IsNothing(voTools) Then
                voTools.AddTool(vKey)
                '// do other stuff with the properties
                voTools.Item(vKey).InstanceProps.IsFirstInGroup = vIsFirstInGroup
            End If

        Else

            ' The cast fails when vKey already names a tool of another type, for example a
            ' ButtonTool added earlier under the same key.
            loTool = DirectCast(voUltraManager.Tools.Item(vKey), Infragistics.Win.UltraWinToolbars.LabelTool)

        End If

        Return loTool

    End Function

#End Region

#Region " ComboBox "

    ''' <summary>
    ''' ComboBoxTool version; its ValueList is not filled here, so entries must be added to the
    ''' returned tool before SetComboBoxToolSelectedItemByStringValue can find any.
    ''' </summary>
    Public Shared Function ToolbarAddComboBoxTool(ByVal voUltraManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager, _
                                         ByVal voTools As Infragistics.Win.UltraWinToolbars.ToolsCollection, _
                                         ByVal vKey As String, _
                                         ByVal vCaption As String, _
                                         ByVal vImageSmall As Bitmap, _
                                         ByVal vImageLarge As Bitmap, _
                                         ByVal vIsFirstInGroup As Boolean) _
                                       As Infragistics.Win.UltraWinToolbars.ComboBoxTool

        Dim loTool As Infragistics.Win.UltraWinToolbars.ComboBoxTool

        If voUltraManager.Tools.Exists(vKey) = False Then

            ' ----------------------------------------------------------------------------
            ' Create a new menu item and add it to the collection
            ' ----------------------------------------------------------------------------
            '
            loTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool(vKey)

            ' ----------------------------------------------------------------------------
            ' Set the new menu properties
            ' ----------------------------------------------------------------------------
            '
            loTool.SharedProps.Caption = vCaption
            loTool.SharedProps.AppearancesSmall.Appearance.Image = vImageSmall
            loTool.SharedProps.AppearancesLarge.Appearance.Image = vImageLarge

            voUltraManager.Tools.Add(loTool)

            '// now add that tool to the menus instance of tools collection
            If Not IsNothing(voTools) Then
                voTools.AddTool(vKey)
                '// do other stuff with the properties
                voTools.Item(vKey).InstanceProps.IsFirstInGroup = vIsFirstInGroup
            End If

        Else

            ' A fetched combo keeps its current ValueList and selection.
            loTool = DirectCast(voUltraManager.Tools.Item(vKey), Infragistics.Win.UltraWinToolbars.ComboBoxTool)

        End If

        Return loTool

    End Function

    ''' <summary>
    ''' Selects the combo entry whose data value matches vValue and reports whether one was found.
    ''' vToolKey must name a ComboBoxTool in the manager's root Tools; the cast fails for any other
    ''' tool type.
    ''' </summary>
    Public Shared Function SetComboBoxToolSelectedItemByStringValue(ByVal voToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager, ByVal vToolKey As String, ByVal vValue As String) As Boolean
        ' Starts True; the only path to False is finding no matching entry.
        Dim lbResult As Boolean = True

        Dim loComboTool As Infragistics.Win.UltraWinToolbars.ComboBoxTool = DirectCast(voToolbarsManager.Tools.Item(vToolKey), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
        ' The search is by each item's DataValue, not its display text. Example: an item with
        ' DataValue "DE" and text "Germany" is found by "DE" but not by "Germany".
        Dim loValue As Infragistics.Win.ValueListItem = loComboTool.ValueList.FindByDataValue(vValue)
        ' With no match, the current selection is left as it is and False goes back to the caller.
        If Not IsNothing(loValue) Then
            loComboTool.SelectedItem = loValue
        Else
            lbResult = False
        End If
        loValue = Nothing
        loComboTool = Nothing

        Return lbResult
    End Function

#End Region

    ''' <summary>
    ''' Locks a manager against runtime changes. Only toolbars in the collection at call time get
    ''' the per-toolbar settings, so it has to run after all toolbars are added; toolbars added
    ''' later keep their own settings.
    ''' </summary>
    Public Shared Sub RemoveCustomizationFromToolbarsManager(ByVal voManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager)
        ' None turns off the runtime customization the manager offers, and LockToolbars keeps the
        ' docked toolbars from being moved.
        voManager.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        voManager.LockToolbars = True

        Dim loEnumerator As Infragistics.Win.UltraWinToolbars.ToolbarsCollection.ToolbarEnumerator
        ' The typed enumerator gives Current as an UltraToolbar, so the With block reaches its
        ' Settings directly.
        loEnumerator = voManager.Toolbars.GetEnumerator

        Do While loEnumerator.MoveNext
            With loEnumerator.Current
                ' Each setting is made an explicit False instead of Default, so the toolbar no
                ' longer takes that value from the manager-level defaults.
                .Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
                .Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
                .Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
            End With
        Loop
    End Sub


End Class
