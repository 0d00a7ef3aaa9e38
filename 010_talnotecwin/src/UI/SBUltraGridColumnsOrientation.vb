Option Strict On
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace UI

''' <summary>
''' Clase para rotar columnas de un grid
''' </summary>
Public Class SBUltraGridColumnsOrientation
    Implements IUIElementDrawFilter, IDisposable

#Region "Declaraciones"

    ''' <summary>
    ''' Tipo de orientación
    ''' </summary>
    Enum pnuWinGridColumnOrientation
        ''' <summary>
        ''' Only eniVertical draws with a vertical string format; eniHorizontal uses the default
        ''' format and the diagonal values draw one character at a time.
        ''' </summary>
        eniVertical
        eniHorizontal
        eniDiagonalTop
        eniDiagonalBottom
    End Enum

#End Region

#Region "Propiedades públicas"

    ''' <summary>
    ''' Orientación
    ''' </summary>
    Private prOrientation As pnuWinGridColumnOrientation = pnuWinGridColumnOrientation.eniVertical
    ''' <summary>
    ''' Read on every paint, so a change applies the next time the headers are redrawn.
    ''' </summary>
    Public Property Orientation As pnuWinGridColumnOrientation
        Get
            Return prOrientation
        End Get
        Set(value As pnuWinGridColumnOrientation)
            prOrientation = value
        End Set
    End Property

#End Region

#Region "Atributos Privados"

    ''' <summary>
    ''' Tipo de letra utilizado para las cabeceras
    ''' </summary>
    Private proFont As Font

    ''' <summary>
    ''' Lista de columnas a excluir (por clave)
    ''' </summary>
    Private proExcludeList As List(Of String) = New List(Of String)

    Private disposedValue As Boolean = False        ' Para detectar llamadas redundantes

#End Region

#Region "Metodos Privados"

    ''' <summary>
    ''' Añade una columna a la lista de exclusión (por clave)
    ''' </summary>
    ''' <param name="vColumnKey">Clave de la columna</param>
    Public Sub AddColumnToExcludeList(vColumnKey As String)
        proExcludeList.Add(UCase(vColumnKey))
    End Sub

    ''' <summary>
    ''' Comprova si una columna está en la lista de exclusión (por clave)
    ''' </summary>
    ''' <param name="vColumnKey">Clave de la columna</param>
    ''' <returns>Booleano</returns>
    Public Function IsColumnInExcludeList(vColumnKey As String) As Boolean
        If proExcludeList.IndexOf(UCase(vColumnKey)) > -1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Método genérico para rotar la orientación del texto de las celdas
    ''' </summary>
    ''' <param name="drawPhase">Fase de la celda en proceso de pintado</param>
    ''' <param name="drawParams">Parámetros de pintado</param>
    ''' <returns></returns>
    Public Function DrawElement(drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement

        ' Returning True for the header caption's text element suppresses the grid's own caption,
        ' so only the text drawn below appears.
        If drawParams.Element.[GetType]() Is GetType(TextUIElement) And drawParams.Element.Parent.[GetType]() Is GetType(HeaderUIElement) And drawParams.DrawPhase = Infragistics.Win.DrawPhase.BeforeDrawElement Then
            Return True
        End If

        Dim headerElement As HeaderUIElement = DirectCast(drawParams.Element, HeaderUIElement)

        If headerElement Is Nothing Then
            Return False
        End If

        Dim headerItem As Infragistics.Win.UltraWinGrid.ColumnHeader = TryCast(headerElement.SelectableItem, Infragistics.Win.UltraWinGrid.ColumnHeader)

        ' Excluded columns and headers that are not column headers keep the grid's default
        ' drawing.
        If headerItem Is Nothing OrElse IsColumnInExcludeList(headerItem.Column.Key) Then
            Return False
        End If

        If Not headerItem.Column Is Nothing Then
            Dim Brush As Brush = New SolidBrush(SystemColors.WindowText)
            Dim cap As String = headerItem.Caption
            Dim strFormat As New StringFormat()

            If prOrientation = pnuWinGridColumnOrientation.eniVertical Then
                strFormat.Dispose()
                strFormat = New StringFormat(StringFormatFlags.DirectionVertical)
            End If
            ' Measured with the same format used to draw, so for vertical text Width and Height
            ' describe the rotated block; 1000 is the layout width limit.
            Dim stringWidth As Single = drawParams.Graphics.MeasureString(cap, proFont, 1000, strFormat).Width
            Dim stringHeight As Single = drawParams.Graphics.MeasureString(cap, proFont, 1000, strFormat).Height
            Dim posX As Integer = drawParams.Element.RectInsideBorders.X
            Dim posY As Integer = drawParams.Element.RectInsideBorders.Y
            Dim Width As Integer = drawParams.Element.RectInsideBorders.Width
            Dim Height As Integer = drawParams.Element.RectInsideBorders.Height

            'Posicionamiento centrado
            If prOrientation <> pnuWinGridColumnOrientation.eniDiagonalTop And prOrientation <> pnuWinGridColumnOrientation.eniDiagonalBottom Then
                ' Centres the measured text, e.g. a header 100 wide with a caption 40 wide gives
                ' posX = X + 50 - 20 = X + 30.
                posX = CInt(posX + (Width / 2) - stringWidth / 2)
                posY = CInt(posY + (Height / 2) - stringHeight / 2)
            End If

            If prOrientation = pnuWinGridColumnOrientation.eniVertical Or prOrientation = pnuWinGridColumnOrientation.eniHorizontal Then
                drawParams.Graphics.DrawString(cap, proFont, Brush, posX, posY, strFormat)
            End If

            ' Starts at the top-left of the inner rectangle and steps right and down once per
            ' character.
            If prOrientation = pnuWinGridColumnOrientation.eniDiagonalTop AndAlso cap.Length > 0 Then
                Dim intMarge As Integer = 2
                Dim intLen As Integer = cap.Length
                ' Step per character over the size minus an 8 pixel margin, e.g. width 88 and an
                ' 8-character caption give (88 - 8) / 8 = 10 pixels.
                Dim intW As Integer = CInt((Width - intMarge * 4) / intLen)
                Dim intH As Integer = CInt((Height - intMarge * 4) / intLen)
                Dim strLetra As String = ""

                For i As Integer = 0 To intLen - 1
                    strLetra = cap(i).ToString
                    drawParams.Graphics.DrawString(strLetra, proFont, Brush, posX, posY, strFormat)
                    posX += intW
                    posY += intH
                Next
            End If

            If prOrientation = pnuWinGridColumnOrientation.eniDiagonalBottom AndAlso cap.Length > 0 Then
                Dim intMarge As Integer = 2
                Dim intLen As Integer = cap.Length
                Dim intW As Integer = CInt((Width - intMarge * 4) / intLen)
                Dim intH As Integer = CInt((Height - intMarge * 4) / intLen)
                ' Starts one step plus 4 pixels above the bottom and climbs per character, e.g.
                ' Bottom 60 and intH 10 put the first character at 46.
                posY = drawParams.Element.RectInsideBorders.Bottom - intH - intMarge * 2
                Dim strLetra As String = ""

                For i As Integer = 0 To intLen - 1
                    strLetra = cap(i).ToString
                    drawParams.Graphics.DrawString(strLetra, proFont, Brush, posX, posY, strFormat)
                    posX += intW
                    posY -= intH
                Next
            End If

            Brush.Dispose()
            strFormat.Dispose()
        End If

        ' Returning False leaves the header element as the grid has drawn it.
        Return False
    End Function

    ''' <summary>
    ''' Devuelve la fase del pintado que se va a filtrar
    ''' </summary>
    ''' <param name="drawParams">Parámetros de pintado</param>
    ''' <returns>Fase del pintado a filtrar</returns>
    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter
        ' Header elements are filtered only when they belong to a column header; caption text
        ' elements inside a header are filtered too so their default text can be suppressed.
        If drawParams.Element.[GetType]() Is GetType(HeaderUIElement) Then

            Dim headerElement As HeaderUIElement = DirectCast(drawParams.Element, HeaderUIElement)

            If Not headerElement Is Nothing Then

                Dim headerItem As Infragistics.Win.UltraWinGrid.ColumnHeader = TryCast(headerElement.SelectableItem, Infragistics.Win.UltraWinGrid.ColumnHeader)

                If Not headerItem Is Nothing Then
                    Return DrawPhase.AfterDrawElement
                End If
            End If
        ElseIf drawParams.Element.[GetType]() Is GetType(TextUIElement) Then
            If drawParams.Element.Parent.[GetType]() Is GetType(HeaderUIElement) Then
                Return DrawPhase.BeforeDrawElement
            End If
        Else
            ' Any other element type is not filtered.
            Return DrawPhase.None
        End If
    End Function

#End Region

#Region "Dispose"

    ''' <summary>
    ''' Dispose. Elimina los objetos creados
    ''' </summary>
    ''' <param name="disposing">Llamada desde el objeto</param>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If Not IsNothing(proFont) Then
                    ' The font given to the constructor is disposed here, so the caller must not
                    ' use it after disposing this object.
                    proFont.Dispose()
                End If
                proFont = Nothing
                proExcludeList = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Elimina los objetos creados
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New(voFont As Font, vOrientation As pnuWinGridColumnOrientation)
        MyBase.New()
        prOrientation = vOrientation
        ' The caller's font object is kept by reference and used for every header caption.
        proFont = voFont
    End Sub

#End Region

End Class

End Namespace
