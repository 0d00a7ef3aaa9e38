' Gives a report designer a toolbar for opening, saving and previewing report layouts as XML
' files. Button clicks are dispatched by name. Open, save and save-as all work on the report held
' by the assigned designer and share the remembered file name, so opening a file makes later plain
' saves write back to it. Save falls back to save-as while no name is known, and save-as sets the
' name and then calls save. Preview serialises the current layout into a fresh report, so running
' it leaves the designer's own report untouched.
Imports System.IO
Imports System.Xml
Imports talnotec.Common.Bus
Imports talnotec.win.UI
Imports talnotec.win.Base

Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Aggregates


Namespace Designer
Friend Class DesignerFileToolbar
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub


    ''' <summary>
    ''' Designer whose report every button acts on; it must be assigned through the property before
    ''' any button is clicked.
    ''' </summary>
    Private proDesigner As ActiveReportsDesigner

    Public Property ActiveReportsDesigner() As ActiveReportsDesigner
        Get
            Return proDesigner
        End Get
        Set(ByVal value As ActiveReportsDesigner)
            proDesigner = value
        End Set
    End Property



    Private Sub ToolBar_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar.ButtonClick
        ' Buttons are matched by control name, so a button with any other name does nothing.
        Select Case e.Button.Name
            Case "tbbSave"
                Save()
            Case "tbbSaveAs"
                SaveAs()
            Case "tbbOpen"
                Open()
            Case "tbbPreview"
                Using vIOStream As New MemoryStream
                    ' A separate report is built from the saved layout so that running it for
                    ' preview does not change the report being edited.
                    Dim vReport As New SectionReport
                    Using vXmlWriter As New XmlTextWriter(vIOStream, Nothing)
                        proDesigner.Designer1.Report.SaveLayout(vXmlWriter)
                    End Using
                    ' Closing the writer closes the stream as well, so the reader starts from a
                    ' copy of the bytes written.
                    Using vXmlReader = New XmlTextReader(New MemoryStream(vIOStream.ToArray()))
                        vReport.LoadLayout(vXmlReader)
                    End Using
                    ' The layout XML carries no data binding, parameters, script references or
                    ' named items, so each of these is copied over from the designer before the
                    ' run.
                    vReport.DataMember = proDesigner.Designer1.Report.DataMember
                    vReport.DataSource = proDesigner.Designer1.Report.DataSource
                    For Each vParameter As Parameter In proDesigner.Designer1.Report.Parameters
                        vReport.Parameters.Add(vParameter)
                    Next

                    For Each vStr As String In proDesigner.ScriptReferense
                        vReport.AddScriptReference(vStr)
                    Next

                    For Each item As KeyValuePair(Of String, Object) In proDesigner.NamedItems
                        vReport.AddNamedItem(item.Key, item.Value)
                    Next

                    ' A failing run is shown as a message instead of leaving the handler. The run's
                    ' pages are shown in a viewer window.
                    Try
                        vReport.Run()
                        Using vForm As New Form With {.Text = vReport.Name, .Size = New Size(900, 700)}
                            vForm.Controls.Add(New GrapeCity.ActiveReports.Viewer.Win.Viewer With {.Dock = DockStyle.Fill, .Document = vReport.Document})
                            vForm.ShowDialog(Me)
                        End Using
                    Catch ex As Exception
                        MsgBox(ex.ToString)
                    End Try
                End Using
        End Select


    End Sub

    ''' <summary>
    ''' Path of the layout last opened or saved; empty means none yet, which makes Save ask for a
    ''' path first.
    ''' </summary>
    Private prFileName As String = ""

    Private Sub Open()
        Dim vErr As New SBErr
        Try
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim vFileName As String = OpenFileDialog1.FileName

                If SBFileAccessCheck.CanReadFile(vFileName, vErr) Then
                    ' Data source and member are kept aside because the report is replaced by a
                    ' new one, which would otherwise lose its binding.
                    Dim vDS = proDesigner.Designer1.Report.DataSource
                    Dim vDM As String = proDesigner.Designer1.Report.DataMember
                    proDesigner.Designer1.Report = New GrapeCity.ActiveReports.SectionReport()

                    Using vXmlReader = New XmlTextReader(vFileName)
                        proDesigner.Designer1.Report.LoadLayout(vXmlReader)
                    End Using
                    proDesigner.Designer1.Report.DataSource = vDS
                    proDesigner.Designer1.Report.DataMember = vDM
                    ' The path is remembered only after the layout has loaded, so a failed load
                    ' keeps the previous path.
                    prFileName = vFileName
                Else
                    SBWinFormUIZalrorio.ZalrorioShowError(vErr, Application.ProductName, SBWinFormUIZalrorio.pnuMessageFormStyle.zalrorioMessageStyleClassic)
                End If
            End If
        Catch ex As Exception
            SBWinFormUIZalrorio.ZalrorioShowError(ex, Application.ProductName, SBWinFormUIZalrorio.pnuMessageFormStyle.zalrorioMessageStyleClassic)
        End Try
    End Sub


    Private Sub Save()
        Dim vErr As New SBErr
        Try
            If String.IsNullOrEmpty(prFileName) Then
                SaveAs()
            Else


                ' An existing file is checked for write access and a missing one for creation; the
                ' outcome is read from the error object's number rather than from the call's
                ' result.
                If File.Exists(prFileName) Then
                    SBFileAccessCheck.CanWriteFile(prFileName, vErr)
                Else
                    SBFileAccessCheck.CanCreateFile(prFileName, vErr)
                End If
                If vErr.ErrorNumber = 0 Then
                    Using vXmlWriter As New XmlTextWriter(prFileName, Nothing)
                        proDesigner.Designer1.Report.SaveLayout(vXmlWriter)
                    End Using
                Else
                    SBWinFormUIZalrorio.ZalrorioShowError(vErr, Application.ProductName, SBWinFormUIZalrorio.pnuMessageFormStyle.zalrorioMessageStyleClassic)
                End If
            End If
        Catch ex As Exception
            SBWinFormUIZalrorio.ZalrorioShowError(ex, Application.ProductName, SBWinFormUIZalrorio.pnuMessageFormStyle.zalrorioMessageStyleClassic)
        End Try


    End Sub


    Private Sub SaveAs()
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim vFileName As String = SaveFileDialog1.FileName
            AddFileExtension(vFileName, ".rpx")
            prFileName = vFileName
            ' Save now finds a non-empty path and writes the layout to it; cancelling the dialog
            ' leaves both the path and the file unchanged.
            Save()
        End If
    End Sub

    ''' <summary>
    ''' Appends the extension unless the name already ends with it, ignoring case. For "layout" and
    ''' ".rpx" the result is "layout.rpx", and "LAYOUT.RPX" stays as it is. For an extension without
    ''' a dot, such as "rpx", a dot is added first, giving "layout.rpx".
    ''' </summary>
    Private Sub AddFileExtension(ByRef vrFileName As String, ByVal vExtension As String)

        If Not vrFileName.EndsWith(vExtension, StringComparison.CurrentCultureIgnoreCase) Then
            If Not vExtension.Contains(".") Then
                vrFileName &= "."
            End If
            vrFileName &= vExtension
        End If
    End Sub

End Class

Public Class ToolbarState
    Public jore As String = "jee"
End Class
End Namespace
