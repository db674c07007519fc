' Stand-in for the MSChart 2.0 ActiveX control (AxMSChart20Lib.AxMSChart); there is no COM here.
' It keeps the grid the program writes (Column and Row pick the cell that RowLabel and Data go
' to, both counted from 1) and draws it as plain bars: one group per row with its label, one bar
' per column with its value beside it.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Globalization

Namespace Global.AxMSChart20Lib

    ''' <summary>
    ''' Derives from Control, not AxHost as the real wrapper does, so AxHost members such as GetOcx
    ''' and the ActiveX property pages do not exist on this class.
    ''' </summary>
    Public Class AxMSChart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly barColors() As Color = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod}
        Private ReadOnly rowLabels As New Dictionary(Of Integer, String)
        Private ReadOnly cells As New Dictionary(Of Point, String)
        Private myColumnCount As Short = 1
        Private myRowCount As Short = 1

        Public Property ContainingControl As ContainerControl
        Public Property DataSource As Object
        ''' <summary>
        ''' Only stored and never read, whereas AxHost applies OcxState to the ActiveX control as
        ''' its saved property state.
        ''' </summary>
        Public Property OcxState As AxHost.State
        Public Property Column As Short = 1
        Public Property Row As Short = 1

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Property ColumnCount As Short
            Get
                Return myColumnCount
            End Get
            Set(ByVal value As Short)
                myColumnCount = value
                Invalidate()
            End Set
        End Property

        Public Property RowCount As Short
            Get
                Return myRowCount
            End Get
            Set(ByVal value As Short)
                myRowCount = value
                Invalidate()
            End Set
        End Property

        Public Property RowLabel As String
            Get
                Return labelOf(Row)
            End Get
            Set(ByVal value As String)
                rowLabels(Row) = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The value of the cell at Column and Row, as text in the current culture.
        ''' </summary>
        Public Property Data As String
            Get
                Return textOf(Row, Column)
            End Get
            Set(ByVal value As String)
                cells(New Point(Column, Row)) = value
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Does nothing here, whereas the real AxHost's EndInit creates the ActiveX control once it
        ''' has a parent; this stub is ready to draw from its constructor.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Function labelOf(ByVal r As Integer) As String
            Dim text As String = Nothing
            rowLabels.TryGetValue(r, text)
            Return text
        End Function

        Private Function textOf(ByVal r As Integer, ByVal c As Integer) As String
            Dim text As String = Nothing
            cells.TryGetValue(New Point(c, r), text)
            Return text
        End Function

        ' The cell read as a number in the current culture; other text, NaN and infinity count as 0.
        Private Function valueAt(ByVal r As Integer, ByVal c As Integer) As Double
            Dim value As Double
            If Double.TryParse(textOf(r, c), NumberStyles.Float, CultureInfo.CurrentCulture, value) _
                AndAlso Not Double.IsNaN(value) AndAlso Not Double.IsInfinity(value) Then
                Return value
            End If
            Return 0
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If myRowCount < 1 OrElse myColumnCount < 1 Then Return
            Dim g As Graphics = e.Graphics
            Dim r, c As Integer
            ' The scale spans the smallest and largest value and always holds zero.
            Dim low As Double = 0
            Dim high As Double = 0
            For r = 1 To myRowCount
                For c = 1 To myColumnCount
                    low = Math.Min(low, valueAt(r, c))
                    high = Math.Max(high, valueAt(r, c))
                Next
            Next
            If high = low Then high = low + 1
            Const margin As Integer = 10
            Const labelWidth As Integer = 130
            Const valueWidth As Integer = 90
            Dim plotLeft As Integer = margin + labelWidth
            Dim plotWidth As Integer = Math.Max(1, Width - plotLeft - valueWidth - margin)
            Dim groupHeight As Integer = (Height - 2 * margin) \ myRowCount
            Dim barHeight As Integer = Math.Max(2, Math.Min(28, (groupHeight - 10) \ myColumnCount))
            Dim zeroX As Integer = plotLeft + CInt(-low / (high - low) * plotWidth)
            Dim centred As New StringFormat With {.LineAlignment = StringAlignment.Center}
            Using textBrush As New SolidBrush(ForeColor), axisPen As New Pen(Color.Gray)
                For r = 1 To myRowCount
                    Dim top As Integer = margin + (r - 1) * groupHeight
                    g.DrawString(labelOf(r), Font, textBrush, New RectangleF(margin, top, labelWidth - 4, groupHeight), centred)
                    Dim barTop As Integer = top + (groupHeight - barHeight * myColumnCount) \ 2
                    For c = 1 To myColumnCount
                        Dim endX As Integer = plotLeft + CInt((valueAt(r, c) - low) / (high - low) * plotWidth)
                        Dim y As Integer = barTop + (c - 1) * barHeight
                        Using barBrush As New SolidBrush(barColors((c - 1) Mod barColors.Length))
                            g.FillRectangle(barBrush, Math.Min(zeroX, endX), y + 1, Math.Abs(endX - zeroX), barHeight - 2)
                        End Using
                        g.DrawString(textOf(r, c), Font, textBrush, New RectangleF(Math.Max(zeroX, endX) + 4, y, valueWidth, barHeight), centred)
                    Next
                Next
                g.DrawLine(axisPen, zeroX, margin, zeroX, Height - margin)
            End Using
        End Sub

    End Class

End Namespace
