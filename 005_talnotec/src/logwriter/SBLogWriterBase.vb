Imports talnotec.Common.Bus

Namespace logwriter

    ''' <summary>
    ''' Base class for all logWriters which enables common memory counters (CounterCollection) and events
    ''' </summary>
    ''' <remarks>SBLogWriterBase does not implement logging</remarks>
    Public MustInherit Class SBLogWriterBase
        Implements IDisposable

#Region "Counters and its' manipulation methods: Sum, Set, "

        ''' <summary>
        ''' Controls Append method functionality
        ''' </summary>
        ''' <remarks></remarks>
        <Flags()>
        Public Enum LogTextLevel
            ''' <summary>
            ''' Flags, so a mask can combine levels, e.g. Warning Or Error = 3. In LogLevelMask,
            ''' None means no filtering. As an entry level, None passes only with a None mask or
            ''' through the FirstOfToday rule.
            ''' </summary>
            None = 0
            Warning = 1
            [Error] = 2
            Heading1 = 4
            Heading2 = 8
            Info = 16
            FirstOfToday = 32
        End Enum

#End Region

#Region "MustOverride properties, methods and functions "

        ''' <summary>
        ''' Last writen timestamp. Can be used for logs which record is most likely overwritten like session logs.
        ''' </summary>
        ''' <remarks></remarks>
        Public MustOverride Property LastWritten As Date

        ''' <summary>
        ''' Appends Text and Value. Must be Overrided by every log writer
        ''' </summary>
        ''' <param name="vText"></param>
        ''' <param name="vValue"></param>
        ''' <param name="vLevel"></param>
        ''' <remarks></remarks>
        Public MustOverride Sub AppendToCurrentWriter(ByVal vText As String, ByVal vValue As String, ByVal vLevel As LogTextLevel)

        ''' <summary>
        ''' Returns enter text if write destination wants to use enter
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public MustOverride Function EnterMark() As String

        ''' <summary>
        ''' Stops writing to target and does necessary cleaning
        ''' </summary>
        ''' <remarks></remarks>
        Public MustOverride Sub TerminateLogWriter()

#End Region

#Region "Simple propertys (Get Set) "

        ''' <summary>
        ''' Defaults to None, which writes every level.
        ''' </summary>
        Public LogLevelMask As LogTextLevel

        ''' <summary>
        ''' SBLogWriterBase automatically adds timestamp at the beginning of text
        ''' </summary>
        ''' <remarks></remarks>
        Public Property AddTimeStamp As Boolean = False

#End Region

#Region "Events and delegates"

        Public Delegate Sub LogChangedEventHandler(ByVal vTextChanges As String, ByVal vLevel As LogTextLevel)

        ''' <summary>
        ''' Raised after the writer call with text and value joined by a space. With a Nothing value
        ''' the text ends in a trailing space.
        ''' </summary>
        Public Event LogChanged As LogChangedEventHandler

#End Region

#Region "Definition of Memory for values or log (like string builder)"
        ''' <summary>
        ''' Values are stored as Object. The first MemoryItem_Sum or MemoryItem_Set fixes the type
        ''' that later sums must use. Set to Nothing by TerminateSBLogWriterBase.
        ''' </summary>
        Public CounterCollection As New Generic.Dictionary(Of String, Object)
#End Region

        ''' <summary>
        ''' Creates new log text which can be appended to log (CreateText)
        ''' - Returns parameter vText if not appendTimeStamp
        ''' - Returns vText with timestamp
        ''' </summary>
        ''' <param name="vText"></param>
        ''' <param name="appendTimeStamp">Append time stamp if True</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CreateText(ByVal vText As String, ByVal appendTimeStamp As Boolean) As String
            If appendTimeStamp Then
                ' Time of day only, no date, in the current culture's long time format.
                CreateText = Now.ToLongTimeString & " " & vText
            Else
                CreateText = vText
            End If
        End Function

        ''' <summary>
        ''' Adds new item to counters or updates a new one.
        ''' </summary>
        ''' <typeparam name="MyType"></typeparam>
        ''' <param name="vItemKey">Unique name of the item</param>
        ''' <param name="vValue">Value which will be summed to previous</param>
        ''' <remarks></remarks>
        Public Sub MemoryItem_Sum(Of MyType)(ByVal vItemKey As String, ByVal vValue As MyType)
            ' The stored value and vValue must be the same type, or DirectCast throws
            ' InvalidCastException, e.g. an Integer key summed with a Double. Types other than the
            ' six listed leave an existing value unchanged. Strings concatenate, so "a" then "b"
            ' gives "ab".
            If CounterCollection.ContainsKey(vItemKey) Then
                ' Boxed first because DirectCast cannot convert a generic MyType straight to
                ' Double or the other types.
                Dim vGenericValue As Object = vValue
                If TypeOf vValue Is Double Then
                    CounterCollection(vItemKey) = DirectCast(CounterCollection(vItemKey), Double) + DirectCast(vGenericValue, Double)
                ElseIf TypeOf vValue Is Integer Then
                    CounterCollection(vItemKey) = DirectCast(CounterCollection(vItemKey), Integer) + DirectCast(vGenericValue, Integer)
                ElseIf TypeOf vValue Is Single Then
                    CounterCollection(vItemKey) = DirectCast(CounterCollection(vItemKey), Single) + DirectCast(vGenericValue, Single)
                ElseIf TypeOf vValue Is Long Then
                    CounterCollection(vItemKey) = DirectCast(CounterCollection(vItemKey), Long) + DirectCast(vGenericValue, Long)
                ElseIf TypeOf vValue Is Short Then
                    CounterCollection(vItemKey) = DirectCast(CounterCollection(vItemKey), Short) + DirectCast(vGenericValue, Short)
                ElseIf TypeOf vValue Is String Then
                    CounterCollection(vItemKey) = DirectCast(CounterCollection(vItemKey), String) + DirectCast(vGenericValue, String)
                End If
            Else
                ' A missing key is created with vValue as its starting value.
                CounterCollection.Add(vItemKey, vValue)
            End If
        End Sub

        ''' <summary>
        ''' Adds new item to counters or replaces it with a new value.
        ''' </summary>
        ''' <typeparam name="MyType"></typeparam>
        ''' <param name="vItemKey">Unique name of the item</param>
        ''' <param name="vValue">Value which replaces the previous one</param>
        ''' <remarks></remarks>
        Public Sub MemoryItem_Set(Of MyType)(ByVal vItemKey As String, ByVal vValue As MyType)
            If CounterCollection.ContainsKey(vItemKey) Then
                ' Replaces the value whatever type it had, which changes the type later sums must
                ' use.
                CounterCollection(vItemKey) = vValue
            Else
                CounterCollection.Add(vItemKey, vValue)
            End If
        End Sub

        ''' <summary>
        ''' Removes item from counters
        ''' </summary>
        ''' <param name="vItemKey">Unique name of the item</param>
        ''' <remarks></remarks>
        Public Sub MemoryItem_Remove(ByVal vItemKey As String)
            ' A missing key is ignored.
            If CounterCollection.ContainsKey(vItemKey) Then
                CounterCollection.Remove(vItemKey)
            End If
        End Sub

        ''' <summary>
        ''' Returns the current variable value. Type of catch is defined in (MyType)
        ''' </summary>
        ''' <typeparam name="MyType"></typeparam>
        ''' <param name="vItemKey"></param>
        ''' <returns>Current value of variable (MyType) or default value of the type if the item does not exist</returns>
        ''' <remarks>Caller of this method should check that counter given by vItemKey exists</remarks>
        Public Function MemoryItem_CurrentValue(Of MyType)(ByVal vItemKey As String) As MyType
            ' A missing key returns the default of MyType, 0 or Nothing. A stored value of another
            ' type throws InvalidCastException.
            If CounterCollection.ContainsKey(vItemKey) Then
                Return DirectCast(CounterCollection(vItemKey), MyType)
            End If
        End Function

        ''' <summary>
        ''' Adds text and value(s) to a log. Checks if text can be added to log for this target or not
        ''' </summary>
        ''' <param name="vText"></param>
        ''' <param name="vValue"></param>
        ''' <param name="appendTimeStamp">If true, adds time stamp at the beginning of text</param>
        ''' <remarks>Uses LogTextLevel.None as vLevel</remarks>
        Public Sub Append(ByVal vText As String, ByVal vValue As String, ByVal appendTimeStamp As Boolean)
            Append(vText, vValue, LogTextLevel.None, appendTimeStamp)
        End Sub

        ''' <summary>
        ''' Adds text and value(s) to a log. Checks if text can be added to log for this target or not
        ''' </summary>
        ''' <param name="vText"></param>
        ''' <param name="vValue"></param>
        ''' <remarks>Uses LogTextLevel.None as vLevel</remarks>
        Public Sub Append(ByVal vText As String, ByVal vValue As String)
            Append(vText, vValue, LogTextLevel.None)
        End Sub

        ''' <summary>
        ''' Adds text and value(s) to a log. Checks if text can be added to log for this target or not
        ''' </summary>
        ''' <param name="vText"></param>
        ''' <param name="vValue"></param>
        ''' <param name="vLevel"></param>
        ''' <remarks></remarks>
        Public Sub Append(ByVal vText As String, ByVal vValue As String, ByVal vLevel As LogTextLevel)
            Append(vText, vValue, vLevel, AddTimeStamp)
        End Sub
        ''' <summary>
        ''' Adds text and value(s) to a log. Checks if text can be added to log for this target or not
        ''' </summary>
        ''' <param name="vText"></param>
        ''' <param name="vValue"></param>
        ''' <param name="vLevel"></param>
        ''' <param name="appendTimeStamp"> Return "[timeStamp]: QueryText"</param>
        ''' <remarks></remarks>
        Public Sub Append(ByVal vText As String, ByVal vValue As String, ByVal vLevel As LogTextLevel, ByVal appendTimeStamp As Boolean)
            'Selected level is checked.
            'LogTextLevel.None = 0 means that there every level is appended
            If LogLevelMask = LogTextLevel.None OrElse (LogLevelMask And vLevel) > 0 OrElse ((LogLevelMask And LogTextLevel.FirstOfToday) > 0 AndAlso IsFirstOfToday()) Then
                ' Reached when the mask is None, or shares a bit with vLevel, or includes
                ' FirstOfToday while IsFirstOfToday is True. Most writers set LastWritten only on
                ' termination or a send, not per Append. Until then, every entry of a new day
                ' passes the FirstOfToday test.
                Dim vMyText As String = CreateText(vText, appendTimeStamp)
                AppendToCurrentWriter(vMyText, vValue, vLevel)
                ' Raised after the writer call, so handlers see the entry after the target
                ' received it.
                RaiseEvent LogChanged(vMyText & " " & vValue, vLevel)
            End If
        End Sub

        ''' <summary>
        ''' Returns true if "Now" is first day after LastWritten
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function IsFirstOfToday() As Boolean
            ' Compares calendar dates only. A LastWritten of 23:59 yesterday gives True at 00:01.
            ' A LastWritten never set, the default Date, also gives True.
            Dim vNow As Date = Date.Now
            vNow = vNow.Date
            Return Not vNow.Equals(LastWritten.Date)
        End Function

        ''' <summary>
        ''' Checks if given vLevel is selected to be written
        ''' </summary>
        ''' <param name="vLevel"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function IsSelectedLevel(ByVal vLevel As LogTextLevel) As Boolean
            ' Does not apply the FirstOfToday rule that Append uses.
            Return (LogLevelMask = LogTextLevel.None OrElse (LogLevelMask And vLevel) > 0)
        End Function

        ''' <summary>
        ''' Adds text to a log. Checks if text can be added to log with this kind of filter or not
        ''' </summary>
        ''' <param name="vText"></param>
        ''' <param name="appendTimeStamp">Apend a time stamp info at the beginning of text</param>
        ''' <remarks></remarks>
        Public Sub Append(ByVal vText As String, ByVal appendTimeStamp As Boolean)
            ' A Nothing value makes writers append the text alone.
            Append(vText, Nothing, appendTimeStamp)
        End Sub

        ''' <summary>
        ''' Adds text to a log. Checks if text can be added to log with this kind of filter or not
        ''' </summary>
        ''' <param name="vText"></param>
        ''' <remarks></remarks>
        Public Sub Append(ByVal vText As String)
            Append(vText, Nothing, AddTimeStamp)
        End Sub

        ''' <summary>
        ''' Adds line defined text to a log.
        ''' </summary>
        ''' <param name="vText"></param>
        ''' <remarks></remarks>
        Public Overridable Sub AppendLine(ByVal vText As String)
            ' EnterMark is added before the timestamp is prefixed, so the break ends the line. The
            ' dataset writer returns "" and gets no break.
            Append(vText & EnterMark(), Nothing, AddTimeStamp)
        End Sub

        ''' <summary>
        ''' Adds line defined text to a log. This line is appended only if level is active for log
        ''' </summary>
        ''' <param name="vText"></param>
        ''' <remarks></remarks>
        Public Sub AppendLine(ByVal vText As String, ByVal vLevel As LogTextLevel)
            ' Uses AddTimeStamp through the three-argument Append.
            Append(vText & EnterMark(), Nothing, vLevel)
        End Sub

        ''' <summary>
        ''' Writes given log text with item value to log if vItemKey exists
        ''' </summary>
        ''' <typeparam name="MyType"></typeparam>
        ''' <param name="vText"></param>
        ''' <param name="vItemKey"></param>
        ''' <remarks></remarks>
        Public Sub WriteLogRowWithItemValueIFItemKeyExists(Of MyType)(ByVal vText As String, ByVal vItemKey As String)
            ' Nothing is written when the key is missing.
            If CounterCollection.ContainsKey(vItemKey) Then
                Dim vNumText As String = MemoryItem_CurrentValue(Of MyType)(vItemKey).ToString()
                If vText.IndexOf("{0}") > -1 Then
                    Append(String.Format(vText, vNumText))
                Else
                    Append(vText, vNumText)
                End If
            End If
            Dim vlen As Integer = GetLogTextWithItemValueIFItemKeyExists(Of MyType)(vText, vItemKey).Length
        End Sub

        ''' <summary>
        ''' Writes given log text with item value to log even when vItemKey doesn't exist in the memory
        ''' </summary>
        ''' <typeparam name="MyType"></typeparam>
        ''' <param name="vText"></param>
        ''' <param name="vItemKey"></param>
        ''' <remarks>If ItemKey not exists 0 or "" value is added to text"</remarks>
        Public Sub WriteLogRowWithItemValue(Of MyType)(ByVal vText As String, ByVal vItemKey As String)
            Dim vNumText As String
            If CounterCollection.ContainsKey(vItemKey) Then
                vNumText = MemoryItem_CurrentValue(Of MyType)(vItemKey).ToString()
            Else
                ' vDataType holds the default of MyType. For a reference type it is Nothing and
                ' TypeOf gives False, so strings fall through to "".
                Dim vDataType As MyType
                If TypeOf vDataType Is Double Then
                    vNumText = "0"
                ElseIf TypeOf vDataType Is Integer Then
                    vNumText = "0"
                ElseIf TypeOf vDataType Is Single Then
                    vNumText = "0"
                ElseIf TypeOf vDataType Is Long Then
                    vNumText = "0"
                ElseIf TypeOf vDataType Is Short Then
                    vNumText = "0"
                Else
                    vNumText = ""
                End If
            End If
            ' With {0} the value goes into the text, e.g. "Rows {0}" and 5 give "Rows 5". Without
            ' it, the value is passed separately.
            If vText.IndexOf("{0}") > -1 Then
                Append(String.Format(vText, vNumText))
            Else
                Append(vText, vNumText)
            End If
        End Sub

        ''' <summary>
        ''' Returns given log text with item value if vItemKey exists, otherwise an empty string
        ''' </summary>
        ''' <typeparam name="MyType"></typeparam>
        ''' <param name="vText"></param>
        ''' <param name="vItemKey"></param>
        ''' <remarks></remarks>
        Public Function GetLogTextWithItemValueIFItemKeyExists(Of MyType)(ByVal vText As String, ByVal vItemKey As String) As String
            Dim vLogText As String
            If CounterCollection.ContainsKey(vItemKey) Then
                ' Without {0} the text is returned unchanged and the value is not added.
                If vText.IndexOf("{0}") > -1 Then
                    vLogText = (String.Format(vText, MemoryItem_CurrentValue(Of MyType)(vItemKey).ToString()))
                Else
                    vLogText = vText
                End If
            Else
                vLogText = ""
            End If
            Return vLogText
        End Function
#Region "Terminate() IDisposable interface methods, New and Finalize"

        ''' <summary>
        ''' Stops writing to target, do necessary cleaning. Releases unmanaged resources as file handles
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub TerminateSBLogWriterBase()
            ' Calls TerminateLogWriter directly, not through Dispose, so a later Dispose runs
            ' TerminateLogWriter again. Counters are dropped afterwards.
            TerminateLogWriter()
            CounterCollection = Nothing
        End Sub

#Region "IDisposable Support"
        Private disposedValue As Boolean = False        ' To detect redundant calls

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            ' Only the first Dispose(True) runs TerminateLogWriter. Later calls only set the flag
            ' again.
            If Not Me.disposedValue Then
                If disposing Then
                    TerminateLogWriter()
                End If
            End If
            Me.disposedValue = True
        End Sub

        ' This code added by Visual Basic to correctly implement the disposable pattern.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
            Dispose(True)
            ' Cleanup already ran, so the runtime need not finalize this object.
            GC.SuppressFinalize(Me)
        End Sub
#End Region

#End Region

    End Class
End Namespace
