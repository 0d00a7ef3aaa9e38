Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports System.ComponentModel

Namespace Controls
''' =======================================================================================================================================
''' Description : Bei jedem Durchlauf der Methode PageFill wird die vorher im Route festgelegte Route an Seiten durchgegangen
'''               Von diesen Seiten wird bei jedem Durchlauf der Seite eine FillPage Event geworfen (pro Tab eine).
'''               Beim Aufruf des Events wird die entsprechende Seite und ein Boolescher Wert für Success übergeben.
'''               Zusätzlich kann diese Event auch auf die Buttons zugreifen, indem die Buttons enabled und disabled oder gehidden werden.
'''               Hierbei ist es möglich, zusätzlich zu dem Booleschen Aufnahmewert, Success zu zurück zu geben.
'''               Dieses wird im Cancel-Status der Methode abgebildet
'''               Cancel     keine neue Seite wird angezeigt, keine Change Ereignisse werden aktiviert
'''               sonst:GetTabIndex aktiviert die Seite
''' =======================================================================================================================================
Public Class SBWizard

    ''' <summary>
    ''' Returned ByRef from FillPage to say whether the page is shown, skipped or the move is
    ''' cancelled.
    ''' </summary>
    Public Enum SBWizardPageFillAction
        enuCancel = -1
        enuNone = 0            'Page wird einmalig gefüllt; nur beim 1. Durchlauf kommt ein Event FillPage dennoch wirft eine PageSelected Event bei jedem durchlauf der Seite
        enuSkip = 1            'Page wird einmalig gefüllt und im 1. Durchlauf übersprungen.  Beim nachträglichen Klick auf "Back" wird die Seite nochmals aktiviert
        enuSkipAlways = 2      'Page wird immer gefüllt und niemals angezeigt es kommt auch nur bei diesem mal der Fill Event
    End Enum

#Region "Standard Implementation von Button-Texten"

    Private _ButtonTextCollection As Dictionary(Of String, String)


    ''' <summary>
    ''' Single-bit flags that may be added or Or-ed; 63 is all six.
    ''' </summary>
    Public Const WIZBTN_ABORT = 1
    Public Const WIZBTN_CANCEL = 2
    Public Const WIZBTN_PREVIOUS = 4
    Public Const WIZBTN_NEXT = 8
    Public Const WIZBTN_FINISH = 16
    Public Const WIZBTN_CLOSE = 32
    Public Const WIZBTN_NONE = 0
    Public Const WIZBTN_ALL = 63

#End Region

#Region "Declarations"
    '***************************************************************************************************************************
    'Declare Events for the different
    '***************************************************************************************************************************
    Public Event FillPage(ByVal voInfraTab As UltraTab, ByVal vFirstTime As Boolean, ByVal vForward As Boolean, ByRef vAction As SBWizardPageFillAction)
    Public Event PageInputCheck(ByVal voInfratab As UltraTab, ByRef vCancel As Boolean)
    Public Event UnFillPage(ByVal voInfratab As UltraTab)
    ''' <summary>
    ''' vSkip is ByVal, so a handler cannot change the step count; it can only cancel.
    ''' </summary>
    Public Event PrevClick(ByVal voInfratab As UltraTab, ByVal vSkip As Integer, ByRef vCancel As Boolean)
    Public Event NextClick(ByVal voInfratab As UltraTab, ByVal vSkip As Integer, ByRef vCancel As Boolean)
    Public Event CancelClick()
    Public Event CloseClick()
    Public Event FinishClick()
    Public Event AbortClick()
    ''' <summary>
    ''' Wenn eine neue Seite ausgewählt wird (durch den Klick auf "Next" oder "Previous"
    ''' wird nach jedem Anzeigen das Event PageSelected geworfen. Dieser wird mit der Tab Page und einer Integer-Variable vButtonSelection
    ''' (in den/aus den grundsätzlich Enable- bzw. Disable-Status aller Buttons definiert) und kann dazu verwendet werden die enables/disabled-
    ''' Zustände der Buttons zu ändern.
    ''' </summary>
    ''' <param name="vRoutePoint">Der Tab-Index der jetzt aktiven Seite</param>
    ''' <param name="vButtonSelection">Boolische Variable für die sichtbarkeit/ausgeblendtheit der Button pro Page</param>
    ''' <remarks></remarks>
    Public Event PageSelected(ByVal vRoutePoint As Integer, ByRef vButtonSelection As Integer)


#End Region

#Region "Class-Variables"
    ''' <summary>
    ''' Bit mask of the pages whose FillPage has already completed once, used for vFirstTime.
    ''' </summary>
    Private prFilledPages As Integer = 0

    ''' <summary>
    ''' WithEvents attaches SelectedTabChanged as soon as a tab control is assigned.
    ''' </summary>
    Private WithEvents proTabs As UltraTabControl = Nothing


    ''' <summary>
    ''' Liste mit der routes
    ''' </summary>
    ''' <remarks></remarks>
    Private prRoute As New List(Of SBWizardRouteItem)

#End Region

    ''' <summary>
    ''' Dictionary, der sagt welcher Tab welchen aktiven Control hat
    ''' </summary>
    ''' <remarks></remarks>
    Private _ActiveControlList As Dictionary(Of Integer, Control)

#Region "Wizard Clean Up on Dispose"
    ''' <summary>
    ''' Clean Up isn't done automatically. That's some bug
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Terminate()
        proTabs = Nothing
        _ActiveControlList = Nothing
        prRoute = Nothing
    End Sub

#End Region

#Region "Cross Forms - Cross Thread & Cross Controls Stuff"

    Public Property ActiveControlList() As Dictionary(Of Integer, Control)
        Get
            Return _ActiveControlList
        End Get
        Set(ByVal value As Dictionary(Of Integer, Control))
            _ActiveControlList = value
        End Set
    End Property

#End Region

#Region "Properties"
    ''' <summary>
    ''' Decides whether EnableButtons sets the form's AcceptButton; _CancelButton does the same for
    ''' CancelButton.
    ''' </summary>
    Private _AccessButton As Boolean = True
    Private _CancelButton As Boolean = True
    Public Property AccessButton() As Boolean
        Get
            Return _AccessButton
        End Get
        Set(ByVal value As Boolean)
            _AccessButton = value
        End Set
    End Property

    Public Property CancelButton() As Boolean
        Get
            Return _CancelButton
        End Get
        Set(ByVal value As Boolean)
            _CancelButton = value
        End Set
    End Property

#End Region

#Region "Start Esessentials"

    ''' <summary>
    ''' Tabs und die erste angezeigte Tab.Page werden übergeben
    ''' </summary>
    ''' <param name="voTabs"></param>
    ''' <remarks></remarks>
    Public Function InitializeWizard(ByVal voTabs As UltraTabControl, _
                                     ByVal voActiveControlList As Dictionary(Of Integer, Control)) As Boolean
        Dim blnReturn As Boolean = True
        proTabs = voTabs
        _ActiveControlList = voActiveControlList
        blnReturn = blnReturn And SetRoute(Nothing)


        ' Tab 0 must be part of the route set just above.
        If Not PageSelect(0, True) Then blnReturn = False

        Return blnReturn
    End Function


    Public Function InitializeWizard(ByVal voTabs As UltraTabControl, _
                                     ByVal vRoute As List(Of Integer), _
                                     ByVal voActiveControlList As Dictionary(Of Integer, Control)) As Boolean
        proTabs = voTabs
        _ActiveControlList = voActiveControlList
        ' The wizard starts on the first point of the given route; an empty route has none: False.
        Return SetRoute(vRoute) AndAlso prRoute.Count > 0 AndAlso PageSelect(prRoute(0).RoutePoint, True)
    End Function


 
#End Region


#Region "Methods"

    Private Sub SBWizard_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Terminate()
    End Sub
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _ButtonTextCollection = New Dictionary(Of String, String)
        ' Nothing means the text comes from the resources. Keys are the designer Names, and any
        ' other name makes ButtonText throw KeyNotFoundException.
        _ButtonTextCollection.Add(cmdAbort.Name, Nothing)
        _ButtonTextCollection.Add(cmdCancel.Name, Nothing)
        _ButtonTextCollection.Add(cmdClose.Name, Nothing)
        _ButtonTextCollection.Add(cmdFinish.Name, Nothing)
        _ButtonTextCollection.Add(cmdNext.Name, Nothing)
        _ButtonTextCollection.Add(cmdPrev.Name, Nothing)


    End Sub


    Public Overloads Sub Dispose()
        ' After this prRoute is Nothing, and every route method throws NullReferenceException.
        prRoute.Clear()
        prRoute = Nothing
        Dispose(True)
    End Sub

#End Region

#Region "Route Handling functions"

    Public Function RemoveRoutePoint(ByVal vRP As Integer) As Boolean

        ' For an unknown route point, nothing is found and False is returned.
        Return prRoute.Remove(FindRouteItemByRoutePoint(vRP))

    End Function

    Private Function FindRouteItemByRoutePoint(ByVal vRP As Integer) As SBWizardRouteItem
        Dim voReturn As SBWizardRouteItem = Nothing
        For Each oRP As SBWizardRouteItem In prRoute
            ' The first match wins. A tab listed twice in the route always resolves to its first
            ' position.
            If oRP.RoutePoint = vRP Then
                voReturn = oRP
                Exit For
            End If
        Next

        Return voReturn

    End Function

    Public Function AddRoutePoint(ByVal vRP As Integer) As Boolean
        Dim blnReturn As Boolean = True
        prRoute.Add(New SBWizardRouteItem(vRP, SBWizardPageFillAction.enuNone))
        Return blnReturn

    End Function

    Public Function InsertRoutePoint(ByVal vIndex As Integer, ByVal vRP As Integer) As Boolean
        Dim blnReturn As Boolean = True

        ' vIndex is a route position but is only checked against the tab count.
        If vIndex >= 0 And vIndex < proTabs.Tabs.Count() Then
            prRoute.Insert(vIndex, New SBWizardRouteItem(vRP, SBWizardPageFillAction.enuNone))
        Else

            blnReturn = False
        End If
        Return blnReturn
    End Function

    '''<summary>set the route by a List of TAB's index. Skipping values here means "skip that tab index during navigation" 
    ''' Example: SetRoute(Nothing) to create an automated route by taking each tab once
    ''' </summary>
    ''' <param name="vRoute">A list of integer values with each containing a ID of a tab.</param>
    ''' <returns>returns the status of the operation</returns>
    Public Function SetRoute(ByVal vRoute As List(Of Integer)) As Boolean
        Dim blnReturn As Boolean = True
        Dim intIndex As Integer = 0

        'if a route was already set before drop it 
        prRoute.Clear()

        ' The route holds tab indexes. With Nothing, every tab is added once in tab order, and
        ' proTabs must already be set. Duplicates are not filtered.
        If IsNothing(vRoute) Then
            'if no route was specified just create a route with all tab pages 
            For intIndex = 0 To proTabs.Tabs.Count() - 1
                Dim oRouteItem As New SBWizardRouteItem(intIndex, SBWizardPageFillAction.enuNone)
                prRoute.Add(oRouteItem)
            Next
        Else
            'if a route was specified, use the value and work through 
            For Each intindex In vRoute

                Dim oRouteItem As New SBWizardRouteItem(intindex, SBWizardPageFillAction.enuNone)
                prRoute.Add(oRouteItem)
            Next


        End If

        Return blnReturn
    End Function


    Public Function ClearRoute() As Boolean
        Dim blnReturn As Boolean = True

        prRoute.Clear()

        Return blnReturn
    End Function

    Public Function RouteContains(ByVal vRP As Integer) As Boolean
        

        If Not IsNothing(FindRouteItemByRoutePoint(vRP)) Then
            Return True
        Else
            Return False
        End If
        

    End Function

#End Region

#Region "Core Functions"

    Private Function PageFill(ByVal vPageNumber As Integer, ByVal vForward As Boolean) As SBWizardPageFillAction
        Dim enuReturn = SBWizardPageFillAction.enuNone
        ' Hier wird gecheckt ob Seite schon einmal aufgerufen wurde
        Dim blnFirstTime As Boolean = True
        ' Each tab gets its own bit, 2^(index+1), so bit 1 is never used. Example: tab 0 uses 2
        ' and tab 3 uses 16. From tab 30 on, 2^31 no longer fits an Integer and CInt throws
        ' OverflowException, so tab indexes must stay at or below 29.
        Dim intBit As Integer = CInt(2 ^ (vPageNumber + 1))

        If (prFilledPages And intBit) = 0 Then
            blnFirstTime = True
        Else
            blnFirstTime = False
        End If

        RaiseEvent FillPage(proTabs.Tabs(vPageNumber), blnFirstTime, vForward, enuReturn)
        If blnFirstTime Then
            ' Only enuNone, enuSkip and enuSkipAlways mark the page as filled. After enuCancel the
            ' next visit reports vFirstTime True again. This range test relies on enuCancel being
            ' the only negative member.
            If enuReturn >= SBWizardPageFillAction.enuNone AndAlso enuReturn <= SBWizardPageFillAction.enuSkipAlways Then

                ' Adding the bit works like Or here, because it only runs while the bit is still
                ' clear.
                prFilledPages += intBit
            End If
        End If

        Return enuReturn
    End Function

    ''' <summary>
    ''' Selects a tabpage with the given ID (by calling PageFill), 
    ''' if pagefill returns "none" it simply selects the choosen tap page
    ''' if pagefill returns cancel it does nothing and returns that cancel event was fired.
    ''' if pagefill returns skip it calls recusively PageSelect with the next tab from the given tab page.
    ''' 
    ''' </summary>
    ''' <param name="vPageNumber"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function PageSelect(ByVal vPageNumber As Integer, ByVal vForward As Boolean) As Boolean
        Dim blnReturn As Boolean = True
        Dim _intButtons As Integer = 63

        Dim enuFillAction As SBWizardPageFillAction
        Dim intCurrentRouteIndex As Integer = 0


        ' UnFillPage is raised for the page being left, but not before any page has been filled.
        If Not IsNothing(proTabs.SelectedTab) And prFilledPages > 0 Then
            RaiseEvent UnFillPage(proTabs.SelectedTab())


        End If

        '''' eigentliche Pages Füllen
        intCurrentRouteIndex = prRoute.IndexOf(FindRouteItemByRoutePoint(vPageNumber))
        ' A page that answered enuSkipAlways gets no FillPage when reached backwards; it is passed
        ' straight through. Going forward raises FillPage again. vPageNumber must be in the route:
        ' otherwise IndexOf gives -1 and indexing prRoute throws ArgumentOutOfRangeException.
        If prRoute(intCurrentRouteIndex).LastAction = SBWizardPageFillAction.enuSkipAlways AndAlso vForward = False Then
            enuFillAction = SBWizardPageFillAction.enuSkipAlways
        Else
            enuFillAction = PageFill(vPageNumber, vForward)
            prRoute(intCurrentRouteIndex).LastAction = enuFillAction
        End If


        Select Case enuFillAction

            Case SBWizardPageFillAction.enuNone ' Fill geht immer gleich
                proTabs.SelectedTab = proTabs.Tabs(vPageNumber)
                ' Select Case takes the first match, so Case 0 wins on short routes. A one-point
                ' route shows Cancel, not Close. For a five-point route the positions 0 to 4 get
                ' 2, 14, 22, 32 and 1: Cancel; Cancel+Prev+Next; Cancel+Prev+Finish; Close; Abort.
                ' So the last two route points come after Finish, an Abort page and then a Close
                ' page.
                Select Case intCurrentRouteIndex
                    Case 0
                        _intButtons = WIZBTN_CANCEL
                    Case prRoute.Count - 1
                        _intButtons = WIZBTN_CLOSE
                    Case prRoute.Count - 2
                        _intButtons = WIZBTN_ABORT
                    Case prRoute.Count - 3
                        _intButtons = WIZBTN_CANCEL + WIZBTN_PREVIOUS + WIZBTN_FINISH

                    Case Else
                        _intButtons = WIZBTN_CANCEL + WIZBTN_PREVIOUS + WIZBTN_NEXT
                End Select

                ' vButtonSelection is ByRef, so the host can change the mask here before
                ' EnableButtons applies it.
                RaiseEvent PageSelected(vPageNumber, _intButtons)
                EnableButtons(_intButtons)
                blnReturn = True

            Case SBWizardPageFillAction.enuSkip
                ' The skipped tab is selected first because GetNextTabIndex works from
                ' SelectedTab. This also raises SelectedTabChanged for the passed page.
                proTabs.SelectedTab = proTabs.Tabs(vPageNumber)
                blnReturn = PageSelect(GetNextTabIndex(1), True)

            Case SBWizardPageFillAction.enuSkipAlways
                ' enuSkipAlways keeps moving in the direction of travel, but turns forward on the
                ' first route point, which has no page before it; enuSkip always moves forward.
                proTabs.SelectedTab = proTabs.Tabs(vPageNumber)
                If vForward OrElse intCurrentRouteIndex = 0 Then
                    blnReturn = PageSelect(GetNextTabIndex(1), True)
                Else
                    blnReturn = PageSelect(GetNextTabIndex(-1), False)
                End If

               

            ' On cancel, the selection and the buttons stay as they were.
            Case SBWizardPageFillAction.enuCancel
                blnReturn = False
        End Select

        Return blnReturn
    End Function

    Public Property SelectedPage() As Integer
        Get
            If Not IsNothing(proTabs) AndAlso Not proTabs.SelectedTab Is Nothing Then
                Return proTabs.SelectedTab.Index
            Else
                Return 0
            End If

        End Get
        Set(ByVal vPageNumber As Integer)
            If IsNothing(proTabs) = False Then
                If Not IsNothing(proTabs.SelectedTab) Then
                    ' Moving back goes through GoBack by route steps. Moving forward selects the
                    ' page directly, with no NextClick and no input check.
                    If prRoute.IndexOf(FindRouteItemByRoutePoint(proTabs.SelectedTab.Index)) > prRoute.IndexOf(FindRouteItemByRoutePoint(vPageNumber)) Then
                        GoBack(prRoute.IndexOf(FindRouteItemByRoutePoint(proTabs.SelectedTab.Index)) - prRoute.IndexOf(FindRouteItemByRoutePoint(vPageNumber)))
                    Else
                        PageSelect(vPageNumber, True)
                    End If
                Else
                    PageSelect(vPageNumber, True)
                End If
            End If

        End Set
    End Property


    Public Property SelectedRouteIndex() As Integer
        Get
            If Not IsNothing(proTabs) AndAlso Not proTabs.SelectedTab Is Nothing Then
                Return prRoute.IndexOf(FindRouteItemByRoutePoint(proTabs.SelectedTab.Index))
            Else
                Return 0
            End If

        End Get
        Set(ByVal vRouteIndex As Integer)
            If IsNothing(proTabs) = False Then

                ' Unlike SelectedPage, this needs a selected tab. A difference of 0 changes
                ' nothing.
                If prRoute.IndexOf(FindRouteItemByRoutePoint(proTabs.SelectedTab.Index)) > vRouteIndex Then
                    GoBack(prRoute.IndexOf(FindRouteItemByRoutePoint(proTabs.SelectedTab.Index)) - vRouteIndex)
                Else
                    GoForward(vRouteIndex - prRoute.IndexOf(FindRouteItemByRoutePoint(proTabs.SelectedTab.Index)))


                End If

            End If

        End Set
    End Property


    Private Sub EnableButtons()
        EnableButtons(WIZBTN_ALL)

    End Sub

#End Region

#Region "Button Enable Disable"


    Default Public Property ButtonText(ByVal vButtonName As String) As String
        Get
            Return _ButtonTextCollection(vButtonName)
        End Get
        Set(ByVal value As String)
            _ButtonTextCollection(vButtonName) = value

        End Set
    End Property

    Private Sub SetButtonText(ByVal voButton As UltraButton)
        Dim strText As String
        Dim oSrc As System.ComponentModel.ComponentResourceManager
        strText = Me.ButtonText(voButton.Name)

        If IsNothing(strText) Then
            oSrc = New System.ComponentModel.ComponentResourceManager(GetType(SBWizard))
            ' The resource "<Name>.Text" is looked up on every call, so it follows the current UI
            ' culture.
            voButton.Text = oSrc.GetString(voButton.Name & ".Text")
            oSrc = Nothing
        Else
            voButton.Text = strText
        End If
    End Sub

    ''' <summary>
    ''' Schaltet die Buttons aus Vor het die Seite, die Cancel Button im letzten Schritt, den Finish-Button nur beim letzten schritt usw. usw. usw...
    ''' </summary>
    ''' <param name="vButtons"></param>
    ''' <remarks></remarks>
    Private Sub EnableButtons(ByVal vButtons As Integer)


        SetButtonText(cmdAbort)
        SetButtonText(cmdCancel)
        SetButtonText(cmdPrev)
        SetButtonText(cmdNext)
        SetButtonText(cmdFinish)
        SetButtonText(cmdClose)

       
        cmdNext.Visible = True
        cmdFinish.Visible = True
        cmdClose.Visible = True


        cmdAbort.Visible = (vButtons And WIZBTN_ABORT) <> 0
        cmdCancel.Visible = (vButtons And WIZBTN_CANCEL) <> 0
        cmdPrev.Visible = (vButtons And WIZBTN_PREVIOUS) <> 0
        cmdNext.Visible = (vButtons And WIZBTN_NEXT) <> 0
        cmdFinish.Visible = (vButtons And WIZBTN_FINISH) <> 0
        cmdClose.Visible = ((vButtons And WIZBTN_CLOSE) <> 0)


        If _AccessButton Then
            If cmdNext.Visible Then
                ' Enter goes to Next, else Finish, else Close. This needs the control to sit on a
                ' form: ParentForm is dereferenced without a check.
                Me.ParentForm.AcceptButton = Me.cmdNext

            ElseIf cmdFinish.Visible Then
                Me.ParentForm.AcceptButton = Me.cmdFinish

            ElseIf cmdClose.Visible Then
                Me.ParentForm.AcceptButton = Me.cmdClose

            Else
                Me.ParentForm.AcceptButton = Nothing

            End If
        End If

        If _CancelButton Then
            If cmdCancel.Visible Then
                ' Escape is mapped only while Cancel is visible.
                Me.ParentForm.CancelButton = Me.cmdCancel
            Else
                Me.ParentForm.CancelButton = Nothing
            End If
        End If

    End Sub

#End Region

#Region "Resize Function"

    Private Sub ctlSBWizard_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        RefreshButtonPositions()
    End Sub

    Public Sub RefreshButtonPositions()
        Dim buttonsY As Short = 5
        cmdCancel.Top = 0
        cmdNext.Top = 0
        cmdPrev.Top = 0

        ' Cancel is right-aligned with Next and Prev to its left, 5 px apart. Example: width 400
        ' and 90-px buttons give Cancel 310, Next 215, Prev 120. Finish shares Next's spot, and
        ' Close and Abort share Cancel's, so the masks never show two buttons on one spot.
        cmdCancel.Left = Me.Width - cmdCancel.Width
        cmdNext.Left = cmdCancel.Left - cmdNext.Width - buttonsY
        cmdPrev.Left = cmdNext.Left - cmdPrev.Width - buttonsY

        cmdFinish.Top = cmdNext.Top
        cmdFinish.Left = cmdNext.Left

        cmdClose.Top = cmdCancel.Top
        cmdClose.Left = cmdCancel.Left

        cmdAbort.Top = cmdCancel.Top
        cmdAbort.Left = cmdCancel.Left

    End Sub
#End Region

#Region "Button Functions"

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        RaiseEvent CancelClick()

    End Sub

    ''' <summary>
    ''' Alle Pages haben durchlaufen und jetzt ist man noch eine Ebene vor dem "Finish" also quasi in dem letzten vorletzten Schritt
    ''' diesr feuert ein FinishClick Event.  Anzumerken wäre, dass vorher die pagechangeEvent gefeuert wird, wenn der
    ''' Status im Tab zuvor anderst ist geht die Welt kaputt, neo's überlegen wie es weiter geht
    ''' der InputCheck muss für den aktuellen input gemacht werden!!!!
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFinish.Click

        Dim blnCanceled As Boolean = False
        RaiseEvent PageInputCheck(proTabs.Tabs(proTabs.SelectedTab.Index), blnCanceled)
        If Not blnCanceled Then
            If prRoute.Count > 1 Then

                ' After input passes, the wizard moves to the second-to-last route point (the
                ' Abort page) before FinishClick is raised. With a single route point, only
                ' FinishClick is raised.
                PageSelect(prRoute(prRoute.Count - 2).RoutePoint, True)


            End If
            RaiseEvent FinishClick()
        End If

    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        RaiseEvent CloseClick()

    End Sub

    Private Sub cmdPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        ' Hier Rückwärts
        Dim intJump As Integer = 1


        Dim blnCancel As Boolean = False
        RaiseEvent PrevClick(proTabs.SelectedTab(), intJump, blnCancel)
        If Not blnCancel Then
            GoBack(intJump)

        End If

    End Sub

    ''' <summary>
    ''' goes back a given number of steps. which means a given number of indexes in the route not in the actual tabpage index
    ''' other tabs may be skipped
    ''' </summary>
    ''' <param name="vSkip">number of steps to go back</param>
    ''' <remarks></remarks>
    Private Sub GoBack(ByVal vSkip As Integer)
        Dim intNext As Integer = 0

        intNext = prRoute.IndexOf(FindRouteItemByRoutePoint(proTabs.SelectedTab.Index)) - vSkip


        Dim intSkip As Integer
        If intNext >= 0 Then
            ' Example: route {0,2,5}, current tab 5, vSkip 1 gives intNext 1, intSkip 5 - 2 = 3,
            ' so tab 2 is selected. Before the route start, intSkip is 0 and the current tab is
            ' selected again, moving backwards.
            intSkip = proTabs.SelectedTab.Index - prRoute(intNext).RoutePoint

        Else

            intSkip = 0
        End If


        PageSelect(proTabs.SelectedTab.Index - intSkip, False)


    End Sub

    ''' <summary>
    ''' goes forward a given number of steps. which means a given number of indexes in the route not in the actual tabpage index
    ''' other tabs may be skipped
    ''' </summary>
    ''' <param name="vSkip">number of steps to go forward</param>
    ''' <remarks></remarks>
    Private Sub GoForward(ByVal vSkip As Integer)

        If vSkip <> 0 Then
            PageSelect(GetNextTabIndex(vSkip), True)
        End If

    End Sub

    ''' <summary>
    ''' Returns the Next Tab Index Skipping W/e massive steps into the Future
    ''' </summary>
    ''' <param name="vSkip">Number of pages to skipp (a negative number can be used to go back)</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetNextTabIndex(ByVal vSkip As Integer) As Integer
        Dim intNext As Integer = 0
        'Hier vorwärts
        intNext = prRoute.IndexOf(FindRouteItemByRoutePoint(proTabs.SelectedTab.Index)) + vSkip

        Dim intSkipValue As Integer
        If intNext < prRoute.Count Then
            ' The result is the tab index of the route point vSkip steps away. Example: route
            ' {0,2,5}, current tab 2, vSkip 1 gives 5 - 2 = 3, so it returns 5. Past the end of
            ' the route it returns the current tab, and PageSelect shows that tab again.
            intSkipValue = prRoute(intNext).RoutePoint - proTabs.SelectedTab.Index
        Else
            intSkipValue = 0
        End If

        Return proTabs.SelectedTab.Index + intSkipValue
    End Function

    ''' <summary>
    ''' Returns True if no input was made. False if input is made
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckInput(ByVal vPageNro As Integer) As Boolean
        Dim blnReturn As Boolean = False
        RaiseEvent PageInputCheck(proTabs.Tabs(vPageNro), blnReturn)
        ' vCancel is passed in False, as in cmdFinish_Click, so a handler only sets it to True to
        ' keep Next on the page. With no PageInputCheck handler attached, Next moves on.
        Return IIf(blnReturn = True, False, True)
    End Function

    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        'Hier vorwärts
        Dim intJump As Integer = 1

        Dim blnCancel As Boolean = False

        RaiseEvent NextClick(proTabs.SelectedTab(), intJump, blnCancel)
        If Not blnCancel Then
            If CheckInput(proTabs.SelectedTab.Index) Then
                GoForward(intJump)

            End If
        End If

    End Sub

    Private Sub cmdAbort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAbort.Click
        RaiseEvent AbortClick()

    End Sub

    ''' <summary>
    ''' If the Wizard did it's job proper this shall only be called by the parent process if the wizard has reached the last step.
    ''' It simply tries to perform the "Next" operation by calling the next-page-fill routine
    ''' If this procedure is called while the wizard is not on the last page it mayor mayor not work or work as expected.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub JobCompleted()
        ' Selecting the last route point gives the Close-only mask.
        PageSelect(prRoute(prRoute.Count - 1).RoutePoint, True)


    End Sub


#End Region

    Private Sub ctlSBWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub proTabs_SelectedTabChanged(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs) Handles proTabs.SelectedTabChanged
        If Not IsNothing(_ActiveControlList) Then
            If _ActiveControlList.ContainsKey(e.Tab.Index) Then
                Dim oControl As Control = _ActiveControlList(e.Tab.Index)
                If Not IsNothing(oControl) Then
                    ' This also runs for pages passed during a skip; the last selected tab's
                    ' control keeps the focus.
                    Me.ParentForm.ActiveControl = oControl
                End If
            End If
        End If
    End Sub

#Region "Style Helper Properties"

    Public Property StyleSetNameCancelButton() As String
        Get
            Return cmdCancel.StyleSetName
        End Get
        Set(ByVal value As String)
            cmdCancel.StyleSetName = value
        End Set
    End Property

    Public Property StyleSetNamePreviousButton() As String
        Get
            Return cmdPrev.StyleSetName
        End Get
        Set(ByVal value As String)
            cmdPrev.StyleSetName = value
        End Set
    End Property


    Public Property StyleSetNameNextButton() As String
        Get
            Return cmdNext.StyleSetName
        End Get
        Set(ByVal value As String)
            cmdNext.StyleSetName = value
        End Set
    End Property

    Public Property StyleSetNameFinishButton() As String
        Get
            Return cmdFinish.StyleSetName
        End Get
        Set(ByVal value As String)
            cmdFinish.StyleSetName = value
        End Set
    End Property

    Public Property StyleSetNameCloseButton() As String
        Get
            Return cmdClose.StyleSetName
        End Get
        Set(ByVal value As String)
            cmdClose.StyleSetName = value
        End Set
    End Property

    Public Property StyleSetNameAbortButton() As String
        Get
            Return cmdAbort.StyleSetName
        End Get
        Set(ByVal value As String)
            cmdAbort.StyleSetName = value
        End Set
    End Property

#End Region

#Region "Buttons AutoSize"

    Private _ButtonsAutoSize As Boolean
    Public Property ButtonsAutoSize() As Boolean
        Get
            Return _ButtonsAutoSize
        End Get
        Set(ByVal value As Boolean)
            _ButtonsAutoSize = value
            ' Layout is redone because AutoSize changes the widths it uses.
            RefreshButtonAutoSizes()
            RefreshButtonPositions()


        End Set
    End Property

    Private Sub RefreshButtonAutoSizes()
        cmdAbort.AutoSize = ButtonsAutoSize
        cmdCancel.AutoSize = ButtonsAutoSize
        cmdClose.AutoSize = ButtonsAutoSize
        cmdFinish.AutoSize = ButtonsAutoSize
        cmdNext.AutoSize = ButtonsAutoSize
        cmdPrev.AutoSize = ButtonsAutoSize
    End Sub

#End Region

#Region "Set up Buttons Sizes"

    Private _ButtonsHeight As Integer
    Public Property ButtonsHeight() As Integer
        Get
            Return _ButtonsHeight
        End Get
        Set(ByVal value As Integer)
            _ButtonsHeight = value
            RefreshButtonsSizes()
            RefreshButtonPositions()

        End Set
    End Property


    Private _ButtonsWidth As Integer
    Public Property ButtonsWidth() As Integer
        Get
            Return _ButtonsWidth
        End Get
        Set(ByVal value As Integer)
            _ButtonsWidth = value
            RefreshButtonsSizes()
            RefreshButtonPositions()

        End Set
    End Property

    Private Sub RefreshButtonsSizes()
        ' Both sizes start at 0. Setting only ButtonsWidth drops the designer's minimum height of
        ' 23 to 0.
        cmdAbort.MinimumSize = New Size(ButtonsWidth, ButtonsHeight)
        cmdCancel.MinimumSize = New Size(ButtonsWidth, ButtonsHeight)
        cmdClose.MinimumSize = New Size(ButtonsWidth, ButtonsHeight)
        cmdFinish.MinimumSize = New Size(ButtonsWidth, ButtonsHeight)
        cmdNext.MinimumSize = New Size(ButtonsWidth, ButtonsHeight)
        cmdPrev.MinimumSize = New Size(ButtonsWidth, ButtonsHeight)
    End Sub
#End Region


End Class
End Namespace
