' Groups helper classes for the business layer. SBGraphics loads image files, draws text, a
' thumbnail or a second image onto them and saves the result; it reports failures through its
' SBErr field and a False return. SBSettingsXMLIO loads settings lazily from an XML file into one
' DataSet table and filters them by section, configuration key and key; changes are written back
' only when SaveSettings is called. SBTimerHandlerBase and SBTimerHandlerBasic decide, each time
' the caller polls with the current time, whether a periodic task is due under a normal or fast
' interval. SBUnitConverter scales values through a dictionary of multipliers, and SBVB6 builds
' and parses slash-style command lines.
Option Explicit On
Option Strict On

Imports talnotec.Common
Imports System.Drawing.Text

Namespace Common.Bus

#Region " SBGraphics "
    Public Class SBGraphics

        ''' <summary>
        ''' Receives the exception from any failing method of this class, and that method then
        ''' returns False, so a caller checks the Boolean first and reads the error details from
        ''' here.
        ''' </summary>
        Public SBErr As SBErr = New SBErr

        ''' <summary>
        ''' Create new image with text.
        '''     >>> SBGraphics.CreateImageWithText("c:\apu.jpg", "c:\uusi.jpg", "Testiteksti", Brushes.Black, True, New Font("Tahoma", 15), 150, 150)
        ''' </summary>
        ''' <param name="SourceImageNameWithPath"></param>
        ''' <param name="vDestImageNameWithpath"></param>
        ''' <param name="vText"></param>
        ''' <param name="vTextColour"></param>
        ''' <param name="vCenterText"></param>
        ''' <param name="vFont"></param>
        ''' <param name="vTextTop"></param>
        ''' <param name="vTextLeft"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CreateImageWithText(ByVal SourceImageNameWithPath As String, ByVal vDestImageNameWithpath As String, ByVal vText As String, ByVal vTextColour As Brush, ByVal vCenterText As Boolean, ByVal vFont As Font, ByVal vTextTop As Long, ByVal vTextLeft As Long) As Boolean
            Dim SBGraphics As Graphics = Nothing
            Dim SBImage As Image = Nothing
            Dim SBStringFormat As StringFormat = New StringFormat
            Try
                SBImage = Image.FromFile(SourceImageNameWithPath)
                ' The source is copied onto a new 16-bit RGB bitmap instead of being drawn on
                ' directly, because Graphics.FromImage cannot draw on indexed formats. As a result
                ' the output has no alpha channel, and the loaded source image is never modified.
                Dim vBitmap As Bitmap = New Bitmap(SBImage.Width, SBImage.Height, System.Drawing.Imaging.PixelFormat.Format16bppRgb555)
                SBGraphics = Graphics.FromImage(vBitmap)
                SBGraphics.DrawImage(SBImage, 0, 0, SBImage.Width, SBImage.Height)

                ' When centering, x is the image midpoint and Center alignment spreads the text
                ' evenly around it, so vTextLeft is ignored; a 300-pixel-wide image puts the
                ' text's centre at x = 150. Otherwise vTextLeft is the text's left edge. In both
                ' cases vTextTop is the top edge.
                If vCenterText Then
                    SBStringFormat.Alignment = StringAlignment.Center
                    SBGraphics.DrawString(vText, vFont, vTextColour, CSng(SBImage.Width / 2), vTextTop, SBStringFormat)
                Else
                    SBStringFormat.Alignment = StringAlignment.Near
                    SBGraphics.DrawString(vText, vFont, vTextColour, vTextLeft, vTextTop, SBStringFormat)
                End If

                ' No ImageFormat is passed, so the format written is not chosen from the
                ' destination file's extension.
                vBitmap.Save(vDestImageNameWithpath)
                vBitmap.Dispose()
                SBGraphics.Dispose()
                ' Disposing the source releases the lock that Image.FromFile keeps on its file.
                SBImage.Dispose()
                SBGraphics = Nothing
                SBImage = Nothing
                Return True
            Catch ex As Exception
                SBErr.SetError(ex)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Creates thumbnail images from files.
        ''' </summary>
        ''' <param name="SourceImageNameWithPath"></param>
        ''' <param name="vDestImageNameWithpath"></param>
        ''' <param name="vKeepAspectRatio"></param>
        ''' <param name="vWidth"></param>
        ''' <param name="vHeight"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function CreateThumbnailImage(ByVal SourceImageNameWithPath As String, ByVal vDestImageNameWithpath As String, ByVal vKeepAspectRatio As Boolean, ByVal vWidth As Integer, ByVal vHeight As Integer) As Boolean
            Dim SBImage As Image
            Dim vRetBool As Boolean = False
            Dim vReturnedBitmap As Bitmap
            Dim vCallBack As Drawing.Image.GetThumbnailImageAbort

            Try
                SBImage = Image.FromFile(SourceImageNameWithPath)


                ' If True then calculate the right height or width
                ' to keep the original image aspect ratio.
                If vKeepAspectRatio Then
                    Dim iNewSize As Double
                    ' Width wins when both sizes are positive: the scale is source width / vWidth,
                    ' and the height follows. For example, a 400×300 source with vWidth 100 gives
                    ' scale 4 and height 75. Only when vWidth is not positive does vHeight set the
                    ' scale; with neither positive, both sizes pass through unchanged.
                    If vWidth > 0 Then
                        iNewSize = SBImage.Width / vWidth
                        vHeight = CInt(SBImage.Height / iNewSize)
                    ElseIf vHeight > 0 Then
                        iNewSize = SBImage.Height / vHeight
                        vWidth = CInt(SBImage.Width / iNewSize)
                    End If
                End If

                ' Create the thumbnail.
                vReturnedBitmap = CType(SBImage.GetThumbnailImage(vWidth, vHeight, vCallBack, IntPtr.Zero), Bitmap)

                ' Save the thumbnail
                vReturnedBitmap.Save(vDestImageNameWithpath, vReturnedBitmap.RawFormat)


                ' Return results. Disposing the source image releases its file.
                vReturnedBitmap.Dispose()
                SBImage.Dispose()
                vReturnedBitmap = Nothing
                vRetBool = True
                Return True
            Catch ex As Exception
                SBErr.SetError(ex)
                vRetBool = False
            End Try

            ' Reached only after an exception, because the success path returns inside the Try.
            ' SBImage is still Nothing if Image.FromFile itself failed, hence the check before
            ' disposing.
            If Not IsNothing(SBImage) Then SBImage.Dispose()
            SBImage = Nothing
            Return vRetBool
        End Function

        ''' <summary>
        ''' Merge two images.
        ''' </summary>
        ''' <param name="vSourceImage1">Original Image 1</param>
        ''' <param name="vSourceImage2">Original Image 2</param>
        ''' <returns>New Image</returns>
        ''' <remarks></remarks>
        Public Function MergeImage(ByVal vSourceImage1 As String, ByVal vSourceImage2 As String, ByVal vDestImage As String, ByVal vX As Integer, ByVal vY As Integer) As Boolean
            Dim vRetBool As Boolean = True
            Dim vImage1, vImage2 As Image
            Dim vNewImage As Image = Nothing
            Dim vNewGraphic As Graphics
            ' ----------------------------------

            vImage1 = Nothing
            vImage2 = Nothing
            Try
                ' Image 1 is loaded here to read its size, pixel format and file format; a second
                ' copy is opened for drawing when its format allows.
                vImage1 = Bitmap.FromFile(vSourceImage1)
                vImage2 = Drawing.Image.FromFile(vSourceImage2)

                ' Graphics.FromImage raises an exception for these pixel formats, so for them a
                ' blank 16-bit RGB canvas of image 1's size is created and image 1 is drawn onto
                ' it. Any other format reopens image 1 from disk and draws straight onto that
                ' copy.
                Select Case vImage1.PixelFormat
                    Case System.Drawing.Imaging.PixelFormat.Undefined _
                            , System.Drawing.Imaging.PixelFormat.Format1bppIndexed _
                            , System.Drawing.Imaging.PixelFormat.Format4bppIndexed _
                            , System.Drawing.Imaging.PixelFormat.Format8bppIndexed _
                            , System.Drawing.Imaging.PixelFormat.Format16bppArgb1555 _
                            , System.Drawing.Imaging.PixelFormat.Format16bppGrayScale
                        vNewImage = New Bitmap(vImage1.Width, vImage1.Height, System.Drawing.Imaging.PixelFormat.Format16bppRgb555)

                    Case Else
                        vNewImage = Bitmap.FromFile(vSourceImage1)

                End Select

                vNewGraphic = Graphics.FromImage(vNewImage)

                ' In both branches the canvas has image 1's size, so image 1 fills it exactly.
                Dim iWidth As Integer = vNewImage.Width
                Dim iHeight As Integer = vNewImage.Height

                ' draw the images onto the new bitmap image
                vNewGraphic.DrawImage(vImage1, 0, 0, iWidth, iHeight)
                ' Image 2 keeps its own size with its top-left corner at (vX, vY); anything beyond
                ' the canvas is clipped, and negative offsets are accepted.
                vNewGraphic.DrawImage(vImage2, vX, vY)
                vNewGraphic.Save()

                ' The destination is written in image 1's file format; a JPEG source gives JPEG
                ' output whatever the destination extension.
                vNewImage.Save(vDestImage, vImage1.RawFormat)
                vNewImage.Dispose()
                vImage1.Dispose()
                vImage2.Dispose()

            Catch exFileNotFoundEx As IO.FileNotFoundException
                vRetBool = False
                ' A missing input file is recorded as a fixed code plus the exception text, rather
                ' than as the exception object.
                SBErr.SetError(-999999, exFileNotFoundEx.ToString)
            Catch ex As Exception
                vRetBool = False
                SBErr.SetError(ex)
            End Try
            vNewImage = Nothing
            vImage1 = Nothing
            vImage2 = Nothing
            Return vRetBool
        End Function

    End Class
#End Region

    ''' <summary>
    ''' Keeps every setting of one XML file in a single DataSet table named ZalrorioSettings. Each
    ''' row is identified by section, key and the configuration key given to the constructor, so
    ''' several configurations can share one file. Reads and writes work on memory only until
    ''' SaveSettings.
    ''' </summary>
    Public Class SBSettingsXMLIO
        Implements IDisposable

        Public SBErr As SBErr = New SBErr
        ''' <summary>
        ''' Nothing until the first read or write, and reset to Nothing whenever loading or
        ''' filtering fails, so the next call loads from disk again.
        ''' </summary>
        Private proSettingsReco As DataSet ' Setting R-Table initialization

        ''' <summary>
        ''' Fixed for the object's lifetime and added to every filter and every new row.
        ''' </summary>
        Private prConfKey As String
        Private prFileName As String

        ''' <summary>
        ''' Method to get setting value for the application
        ''' </summary>
        ''' <param name="vSection">Setting sections are in Finnish.</param>
        ''' <param name="vKey">Setting keys are in Finnish.</param>
        ''' <param name="vDefault">Default value if no setting found.</param>
        ''' <returns>Settings value</returns>
        ''' <remarks></remarks>	
        Public Function HaeAsetuksetArvo(ByVal vSection As String, ByVal vKey As String, ByVal vDefault As Object) As String
            ' Passes an empty type name, so the value comes from the StringValue column.
            Return (HaeAsetuksetArvo(vSection, vKey, vDefault, ""))

        End Function
        Public Function HaeAsetuksetArvo(ByVal vSection As String, ByVal vKey As String, ByVal vDefault As Object, ByVal vTypeName As String) As String
            Dim vOKBool As Boolean

            ' The first call loads the file and later calls reuse the same DataSet, so changes
            ' made on disk after loading are not seen. A failed load or filter drops the DataSet
            ' so that a later call reloads it.
            If IsNothing(proSettingsReco) = True Then
                proSettingsReco = New DataSet
                If SettingsRecoFill(proSettingsReco) = True Then
                    If SettingsRecoFilter(proSettingsReco, vSection, prConfKey, vKey) = True Then
                        vOKBool = True
                    Else
                        vOKBool = False
                        proSettingsReco = Nothing
                    End If
                Else
                    vOKBool = False
                    proSettingsReco = Nothing
                End If
            Else
                If SettingsRecoFilter(proSettingsReco, vSection, prConfKey, vKey) = True Then
                    vOKBool = True
                Else
                    proSettingsReco = Nothing
                    vOKBool = False
                End If
            End If

            If vOKBool = True Then

                ' Only the first row passing the filter is read; when no row matches, vDefault is
                ' returned through CStr.
                If proSettingsReco.Tables("ZalrorioSettings").DefaultView.Count > 0 Then
                    If vTypeName.Length = 0 Then vTypeName = "System.Object"

                    ' The type name is compared without regard to case and decides which column is
                    ' read. The Int16, Int32, Double and Boolean names read NumberValue and
                    ' convert it through SBFormat; any other name, including the empty one mapped
                    ' to System.Object above, reads StringValue. Every result is turned back into
                    ' a string.
                    Select Case UCase(vTypeName)
                        Case "SYSTEM.INT16"
                            Return CStr(CInt(SBFormat.RecoToBus_Short(proSettingsReco.Tables("ZalrorioSettings").DefaultView.Item(0).Item("NumberValue"))))

                        Case "SYSTEM.INT32"
                            Return CStr(CInt(SBFormat.RecoToBus_Int(proSettingsReco.Tables("ZalrorioSettings").DefaultView.Item(0).Item("NumberValue"))))

                        Case "SYSTEM.DOUBLE"
                            Return CStr(SBFormat.RecoToBus_Dbl(proSettingsReco.Tables("ZalrorioSettings").DefaultView.Item(0).Item("NumberValue")))

                        Case "SYSTEM.BOOLEAN"
                            Return CStr(SBFormat.RecoToBus_TF(proSettingsReco.Tables("ZalrorioSettings").DefaultView.Item(0).Item("NumberValue")))

                        Case Else '"SYSTEM.STRING", "SYSTEM.OBJECT" else
                            Return SBFormat.RecoToBus_S(proSettingsReco.Tables("ZalrorioSettings").DefaultView.Item(0).Item("StringValue"))
                    End Select
                Else
                    Return CStr(vDefault)
                End If
            Else
                Return CStr(vDefault)
            End If

        End Function

        ''' <summary>
        ''' Fills the given DataSet from the file when it exists. If the file is missing or has no
        ''' settings table, an empty table with the settings columns is created instead, so a first
        ''' run still gets a usable DataSet that SaveSettings can later write out.
        ''' </summary>
        Private Function SettingsRecoFill(ByRef voDataset As DataSet) As Boolean
            Dim vFile As New SBFile
            Dim vExistsTable As Boolean

            Dim vRecExists As Boolean

            If SBFile.FileExists(Me.prFileName) Then
                ' ReadXml is outside the Try below, so an exception from reading a malformed file
                ' reaches the caller.
                voDataset.ReadXml(Me.prFileName)

                Try
                    If IsNothing(voDataset.Tables("ZalrorioSettings")) = False Then
                        vExistsTable = True
                    Else
                        vExistsTable = False
                    End If
                Catch ex As Exception
                    vExistsTable = False
                End Try

            Else
                ' When the file is missing, the error state of a newly created SBFile instance is
                ' copied into SBErr.
                SBErr.SetError(vFile.SBErr)
                vExistsTable = False
            End If


            If vExistsTable Then
                vRecExists = True
            Else
                'Timing record is not exists. Add it to the database the first time.
                If SettingsRecoCreate(voDataset) Then
                    vRecExists = True
                Else
                    vRecExists = False
                End If
            End If

            Return vRecExists
        End Function


        ''' <summary>
        ''' Adds the settings table and its five columns, with NumberValue typed as Double.
        ''' DataTableCollection.Add raises DuplicateNameException if a table with that name already
        ''' exists, so call this only when the table is absent, as SettingsRecoFill does.
        ''' </summary>
        Public Shared Function SettingsRecoCreate(ByRef voDataset As DataSet) As Boolean
            Dim vTable As DataTable
            Dim vOKBool As Boolean = True

            vTable = New DataTable("ZalrorioSettings")
            voDataset.Tables.Add(vTable)
            vTable.Columns.Add("ZalrorioSection", Type.GetType("System.String"))
            vTable.Columns.Add("ZalrorioKey", Type.GetType("System.String"))
            vTable.Columns.Add("ZalrorioConfKey", Type.GetType("System.String"))
            vTable.Columns.Add("StringValue", Type.GetType("System.String"))
            vTable.Columns.Add("NumberValue", Type.GetType("System.Double"))

            Return vOKBool
        End Function

        ''' <summary>
        ''' Sets the row filter on the table's DefaultView, which is shared, so each lookup replaces
        ''' the previous filter; callers read the matching row right after filtering. Each value
        ''' passes through SBFormat.BusToSQL_S_DataTable before it is placed in the expression, and
        ''' the table must already exist.
        ''' </summary>
        Private Shared Function SettingsRecoFilter(ByRef voDataset As DataSet, ByVal vSection As String, ByVal vConKey As String, ByVal vKey As String) As Boolean
            Dim vCriteria As String

            vCriteria = "ZalrorioSection = " & SBFormat.BusToSQL_S_DataTable(vSection) & _
                        " AND ZalrorioConfKey = " & SBFormat.BusToSQL_S_DataTable(vConKey) & _
                        " AND ZalrorioKey = " & SBFormat.BusToSQL_S_DataTable(vKey)

            voDataset.Tables("ZalrorioSettings").DefaultView.RowFilter = vCriteria

            Return True
        End Function

        ''' <summary>
        ''' Set parameters to active settings.
        ''' </summary>
        ''' <param name="vSection">Setting sections are in Finnish.</param>
        ''' <param name="vKey">Setting keys are in Finnish.</param>
        ''' <param name="vValue">Value to be saved</param>
        ''' <returns>True/False</returns>
        ''' <remarks></remarks>
        Public Function AsetaAsetuksetArvo(ByVal vSection As String, ByVal vKey As String, ByVal vValue As Object) As Boolean
            Dim vRow As Data.DataRow
            Dim vTable As Data.DataTable

            ' Loaded on first use, as HaeAsetuksetArvo does.
            If IsNothing(proSettingsReco) = True Then
                proSettingsReco = New DataSet
                ' A failed load resets the field so that the next call tries again.
                If SettingsRecoFill(proSettingsReco) = False Then proSettingsReco = Nothing : Return False
            End If
            If SettingsRecoFilter(proSettingsReco, vSection, prConfKey, vKey) = True Then
                vTable = proSettingsReco.Tables("ZalrorioSettings")
                ' The first matching row has both value columns overwritten; if none matches, a
                ' new row with all three key columns is appended. Changes stay in memory until
                ' SaveSettings.
                If vTable.DefaultView.Count > 0 Then
                    ' vValue must not be Nothing because ToString is called on it. The value is
                    ' stored both as text and, converted through SBFormat, as a number, so it can
                    ' be read back under either kind of type name.
                    vTable.DefaultView.Item(0).Item("StringValue") = vValue.ToString
                    vTable.DefaultView.Item(0).Item("NumberValue") = SBFormat.BusToSQL_Dbl(SBFormat.RecoToBus_Dbl(vValue))
                    Return True
                Else
                    vRow = vTable.NewRow
                    vRow.Item("ZalrorioSection") = vSection
                    vRow.Item("ZalrorioConfKey") = prConfKey
                    vRow.Item("ZalrorioKey") = vKey
                    vRow.Item("StringValue") = vValue.ToString
                    vRow.Item("NumberValue") = SBFormat.BusToSQL_Dbl(SBFormat.RecoToBus_Dbl(vValue))
                    vTable.Rows.Add(vRow)
                    Return True
                End If
            Else
                Return False
            End If

        End Function

        ''' <summary>
        ''' Save settings into XML-file.
        ''' </summary>
        ''' <returns>True/False</returns>
        ''' <remarks></remarks>
        Public Function SaveSettings() As Boolean
            ' If nothing was ever loaded there is nothing to write, and True is returned. WriteXml
            ' with only a file name writes the data without an inline schema.
            If IsNothing(proSettingsReco) = False Then
                Try
                    proSettingsReco.WriteXml(Me.prFileName)
                    Return True
                Catch ex As Exception
                    SBErr.SetError(ex)
                    Return False
                End Try
            Else
                Return True
            End If
        End Function

        ''' <summary>
        ''' Stores only the path and configuration key; the file is not touched until the first read
        ''' or write.
        ''' </summary>
        Public Sub New(ByVal vFileName As String, ByVal vConfKey As String)
            MyBase.New()

            Me.prFileName = vFileName
            Me.prConfKey = vConfKey

        End Sub

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            ' Releases the DataSet and drops the SBErr reference. The flag is set whether or not
            ' cleanup ran, so repeated calls do nothing.
            If Not Me.disposedValue Then
                If IsNothing(Me.SBErr) = False Then Me.SBErr = Nothing
                If IsNothing(Me.proSettingsReco) = False Then
                    Me.proSettingsReco.Dispose()
                    Me.proSettingsReco = Nothing
                End If
            End If
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' Do not change or add Overridable to these methods.
        ' Put cleanup code in Dispose(ByVal disposing As Boolean).
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

        Private disposedValue As Boolean = False        ' To detect redundant calls
    End Class

#Region " SBTimerHandlerBase "
    ''' <summary>
    ''' A polled scheduler: the owner calls IsTimeForTask with the current time, and the base class
    ''' tracks the last firing, the active mode and an optional firing count for each mode.
    ''' IntervalList holds milliseconds per mode, indexed by the enum value, and -1 there means that
    ''' mode never fires.
    ''' </summary>
    Public MustInherit Class SBTimerHandlerBase
        ''' <summary>
        ''' The values 0, 1 and 2 are used as indexes into IntervalList and prIntervalCount, so the
        ''' order here must match those arrays.
        ''' </summary>
        Public Enum enuTimerHandlerMode
            eniStop
            eniNormal
            eniFast
        End Enum

#Region " Local declarations "
        ''' <summary>
        ''' Time of the last firing; the task is due once one interval has passed since it.
        ''' </summary>
        Private LastOccurred As Date

        Private prSelctedMode As enuTimerHandlerMode = enuTimerHandlerMode.eniStop

        Friend IntervalList() As Integer = New Integer() {-1, -1, -1}
        ''' <summary>
        ''' Firings left in each mode before falling back to normal mode; -1 means unlimited.
        ''' </summary>
        Private prIntervalCount() As Integer = New Integer() {-1, -1, -1}
#End Region

        MustOverride Function GetInterval(ByVal vMode As enuTimerHandlerMode) As Integer

        Protected Sub New()
        End Sub

        Public Sub Start()
            ' Starts in normal mode with unlimited firings, first due one interval after now.
            Me.Start(New Nullable(Of Date), enuTimerHandlerMode.eniNormal, -1)

        End Sub
        Public Sub Start(ByVal vFirstTime As Nullable(Of Date), ByVal vMode As enuTimerHandlerMode, ByVal vCount As Integer)
            ' With a first time T, the last firing is set to T minus the mode's interval, so the
            ' first poll at or after T fires. A 60000 ms interval gives T − 60 s, and a poll at T
            ' then tests T − 60 s ≥ T − 60 s, which is true. Without T, the first firing comes one
            ' interval after Now.
            If vFirstTime.HasValue Then
                LastOccurred = vFirstTime.Value.AddMilliseconds(Me.IntervalList(CInt(vMode)) * -1)
            Else
                LastOccurred = Now
            End If

            prSelctedMode = vMode
            ' Only the chosen mode's count is set; -1 means unlimited.
            prIntervalCount(CInt(vMode)) = vCount

        End Sub

        Public Sub StopX()
            ' Leaves the counts and last firing time as they are, so a later ChangeIntervalMode
            ' resumes relative to the previous firing.
            prSelctedMode = enuTimerHandlerMode.eniStop
        End Sub


        Public Sub ChangeIntervalMode(ByVal vMode As enuTimerHandlerMode)
            ChangeIntervalMode(vMode, -1)
        End Sub

        Public Sub ChangeIntervalMode(ByVal vMode As enuTimerHandlerMode, ByVal vCount As Integer)
            ' The last firing time is not reset, so switching to a shorter interval can make the
            ' task due on the very next poll.
            prIntervalCount(CInt(vMode)) = vCount

            prSelctedMode = vMode
        End Sub

        Public Function IsTimeForTask(ByVal vNow As Date) As Boolean

            If prSelctedMode = enuTimerHandlerMode.eniStop Then Return False


            If Me.IntervalList(CInt(prSelctedMode)) > -1 Then
                ' Due when at least one interval has elapsed since the last firing. The last
                ' firing then becomes vNow rather than the scheduled time, so late polls push all
                ' later firings back.
                If vNow.AddMilliseconds(Me.IntervalList(CInt(prSelctedMode)) * -1) >= LastOccurred Then

                    LastOccurred = vNow

                    ' A count of n gives n firings before the mode falls back to normal with an
                    ' unlimited count; 3 becomes 2, 1, then 0 and switches after the third firing.
                    ' A count of 0 also fires once, since it drops to -1 and still passes the ≤ 0
                    ' test.
                    If prIntervalCount(CInt(prSelctedMode)) > -1 Then
                        prIntervalCount(CInt(prSelctedMode)) -= 1
                        If prIntervalCount(CInt(prSelctedMode)) <= 0 Then
                            ChangeIntervalMode(enuTimerHandlerMode.eniNormal)
                        End If
                    End If

                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        End Function

    End Class
#End Region

#Region " SBTimerHandlerBasic "
    ''' <summary>
    ''' Uses fixed intervals given in milliseconds; the stop slot stays -1, so stop mode never
    ''' fires.
    ''' </summary>
    Public Class SBTimerHandlerBasic
        Inherits SBTimerHandlerBase

#Region " Local declarations "
#End Region

        Public Sub New(ByVal vNormalInterval As Integer, ByVal vFastInterval As Integer)
            IntervalList(CInt(enuTimerHandlerMode.eniNormal)) = vNormalInterval
            IntervalList(CInt(enuTimerHandlerMode.eniFast)) = vFastInterval

        End Sub


        ''' <summary>
        ''' Returns the interval stored for the mode, in milliseconds, or -1 if none was set.
        ''' </summary>
        Public Overrides Function GetInterval(ByVal vMode As enuTimerHandlerMode) As Integer
            Return IntervalList(CInt(vMode))
        End Function

    End Class
#End Region

#Region " SBTimerIntervalList "
    Public Class SBTimerIntervalList
        ''' <summary>
        ''' Common intervals in milliseconds, the unit that IntervalList uses; the 24-hour value of
        ''' 86,400,000 still fits in Integer.
        ''' </summary>
        Public Enum TimerIntervalValue As Integer
            Second1 = 1000
            Minute1 = 60000
            Minute10 = 600000
            Hour1 = 3600000
            Hour24 = 86400000

        End Enum
    End Class
#End Region

#Region " SBUnitConverter "
    ''' <summary>
    ''' Converts between units whose sizes are all given in UnitList as multipliers of one shared
    ''' base unit; callers fill the dictionary before converting.
    ''' </summary>
    Public Class SBUnitConverter
        Implements IDisposable

        ''' <summary>
        ''' Keys are unit symbols matched with the default case-sensitive string comparison, and
        ''' values are the size of one unit in the base unit.
        ''' </summary>
        Public UnitList As Generic.Dictionary(Of String, Double) = New Generic.Dictionary(Of String, Double)

#Region " Local declarations "
#End Region

        ' Constructors 
        Public Sub New()
            MyBase.New()

        End Sub

        ' Destructors/Terminators
        Private Sub Terminate()

            ' After disposal UnitList is Nothing, so any later conversion fails.
            UnitList = Nothing

        End Sub

        ' Public methods

        Public Function CalculateValue(ByVal vSourceValue As Double, ByVal vSourceUnitSymbol As String, ByVal vDestUnitSymbol As String) As Double
            Dim vFromUnitMultiplier As Double
            Dim vToUnitMultiplier As Double
            ' ----------------------------------
            vFromUnitMultiplier = GetMultiplier(vSourceUnitSymbol)
            vToUnitMultiplier = GetMultiplier(vDestUnitSymbol)

            ' Converts into the base unit and then into the destination unit. With km = 1000 and m
            ' = 1, 2 km gives 2 × 1000 / 1 = 2000 m. A destination multiplier of zero returns 0
            ' instead of dividing.
            If vToUnitMultiplier <> 0 Then
                Return vSourceValue * vFromUnitMultiplier / vToUnitMultiplier
            Else
                Return 0
            End If

        End Function

        ' Private methods

        Private Function GetMultiplier(ByVal vUnitID As String) As Double
            Dim vReturn As Double

            vReturn = UnitList.Item(vUnitID)

            Return vReturn

        End Function

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    Terminate()
                End If
            End If
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' Do not change or add Overridable to these methods.
        ' Put cleanup code in Dispose(ByVal disposing As Boolean).
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

        Private disposedValue As Boolean = False        ' To detect redundant calls
    End Class
#End Region

#Region " SBVB6 "
    Public Class SBVB6
        ''' <summary>
        ''' Joins the arguments in order with a space as separator to get a single command line
        ''' string for ZALRORIOPalautaKaynnistysParametri.
        ''' </summary>
        Public Shared Function CreateVB6CompatibleCommandLine(ByVal vCommandLineArgs As ObjectModel.ReadOnlyCollection(Of String)) As String
            ' Starts from an empty string and adds the arguments in order, so an empty collection
            ' returns an empty string.
            Dim vRes As String = ""
            For vLupp As Integer = 0 To vCommandLineArgs.Count - 1
                vRes = SBZalrorio.ZALRORIOYhdistaMJ(vRes, vCommandLineArgs(vLupp), " ")
            Next

            Return vRes

        End Function

        ''' <summary>
        ''' Finds the value that follows a slash switch in a command line, matching the switch name
        ''' without regard to case. Returns Nothing when the switch is absent and an empty string
        ''' when it has no value.
        ''' </summary>
        Public Shared Function ZALRORIOPalautaKaynnistysParametri(ByVal vCommand As String, ByVal vKaynnistysParametri As String) As String

            Dim vPaluuMJ As String = Nothing
            Dim vCC As Integer

            vCC = InStr(UCase(vCommand), "/" & UCase(vKaynnistysParametri))
            If vCC > 0 Then
                ' vCC moves past the slash and the name to the separating space, and Right keeps
                ' everything after it. For "/A x /B y" (length 9) and name A, the switch is found
                ' at 1, vCC becomes 3, and Right keeps the last 6 characters, "x /B y".
                vCC = vCC + Len(vKaynnistysParametri) + 1
                If vCC < Len(vCommand) Then
                    vPaluuMJ = Right(vCommand, Len(vCommand) - vCC)
                    vCC = InStr(vPaluuMJ, "/")
                    ' The value ends before the next slash, and Left takes vCC − 2 characters to
                    ' drop the space in front of it; "x /B y" has its slash at 3 and yields "x". A
                    ' slash right after the separator gives an empty value, and with no later
                    ' slash the trimmed rest of the line is the value.
                    If vCC > 0 Then
                        If vCC > 1 Then
                            vPaluuMJ = LTrim(RTrim(Left(vPaluuMJ, vCC - 2)))
                        Else
                            vPaluuMJ = ""
                        End If
                    Else
                        vPaluuMJ = LTrim(Trim(vPaluuMJ))
                    End If
                Else
                    vPaluuMJ = ""
                End If
            Else
                vPaluuMJ = Nothing

            End If

            Return vPaluuMJ

        End Function

    End Class
#End Region

End Namespace
