' Stand-in for the ActiveX plotter-file viewer AxVECTVISLib.AxVectVis, which can't be had here.
' It reads HP-GL, HP-GL/2, STD, ISO and ASTM (DXF) files into pen moves in plotter units, draws
' them fitted into the control and writes them back as plain HP-GL.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Text
Imports System.Text.RegularExpressions

Namespace AxVECTVISLib

    Public Class AxVectVis
        Inherits Control
        Implements ISupportInitialize

        ' HP-GL plotter units to the millimetre; ISO and DXF coordinates are in millimetres.
        Private Const UnitsPerMm As Double = 40
        Private Const Border As Integer = 10

        Private Structure PenMove
            Public X As Double
            Public Y As Double
            Public Down As Boolean
        End Structure

        Private _text As String = String.Empty
        Private ReadOnly _moves As New List(Of PenMove)

        Public Property OcxState As AxHost.State

        Public Sub New()
            BackColor = Color.White
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Reads the file's text; a name that is no file, such as "NULLO", leaves the view empty.
        ''' </summary>
        Public Sub CaricaFile(path As String)
            _text = If(File.Exists(path), File.ReadAllText(path), String.Empty)
        End Sub

        ''' <summary>
        ''' Reads the loaded text as type 0 HP-GL, 1 HP-GL/2, 2 STD, 3 ISO or 4 ASTM and redraws.
        ''' </summary>
        Public Sub InterpretaTipo(tipo As Integer, scala As Double)
            _moves.Clear()
            Select Case tipo
                Case 0, 1, 2
                    ReadHpgl()
                Case 3
                    ReadIso()
                Case 4
                    ReadDxf()
            End Select
            Invalidate()
        End Sub

        ''' <summary>
        ''' Writes the moves as plain HP-GL; a file that can't be written throws.
        ''' </summary>
        Public Sub SalvaVecchioStile(path As String)
            Dim sb As New StringBuilder("IN;SP1;" & vbCrLf)
            For Each m As PenMove In _moves
                sb.Append(String.Format(CultureInfo.InvariantCulture, "{0} {1},{2};", If(m.Down, "PD", "PU"), CLng(m.X), CLng(m.Y)) & vbCrLf)
            Next
            sb.Append("PU;SP0;" & vbCrLf)
            File.WriteAllText(path, sb.ToString())
        End Sub

        Private Sub AddMove(x As Double, y As Double, down As Boolean)
            _moves.Add(New PenMove With {.X = x, .Y = y, .Down = down})
        End Sub

        Private Shared Function Number(text As String) As Double
            Return Double.Parse(text, NumberStyles.Float, CultureInfo.InvariantCulture)
        End Function

        ' IN, SP, PU, PD and PA with their coordinate lists; other commands are skipped.
        Private Sub ReadHpgl()
            Dim down As Boolean = False
            For Each cmd As Match In Regex.Matches(_text, "([A-Za-z]{2})([^A-Za-z;]*)")
                Dim name As String = cmd.Groups(1).Value.ToUpperInvariant()
                Select Case name
                    Case "IN"
                        down = False
                        Continue For
                    Case "PU"
                        down = False
                    Case "PD"
                        down = True
                    Case "PA"
                    Case Else
                        Continue For
                End Select
                Dim values = Regex.Matches(cmd.Groups(2).Value, "[-+]?[0-9]*\.?[0-9]+")
                For i As Integer = 0 To values.Count - 2 Step 2
                    AddMove(Number(values(i).Value), Number(values(i + 1).Value), down)
                Next
            Next
        End Sub

        ' G00 moves with the pen up, G01 draws; G, X and Y stay in force until changed.
        Private Sub ReadIso()
            Dim down As Boolean = False
            Dim x As Double = 0, y As Double = 0
            For Each line As String In _text.Split(ControlChars.Lf)
                Dim moved As Boolean = False
                For Each word As Match In Regex.Matches(line.ToUpperInvariant(), "([GXY])\s*([-+]?[0-9]*\.?[0-9]+)")
                    Dim value As Double = Number(word.Groups(2).Value)
                    Select Case word.Groups(1).Value
                        Case "G"
                            If value = 0 Then down = False
                            If value = 1 Then down = True
                        Case "X"
                            x = value * UnitsPerMm
                            moved = True
                        Case "Y"
                            y = value * UnitsPerMm
                            moved = True
                    End Select
                Next
                If moved Then AddMove(x, y, down)
            Next
        End Sub

        ' Each LINE, POLYLINE with its VERTEXes, or LWPOLYLINE is one path through its points.
        Private Sub ReadDxf()
            Dim lines As String() = _text.Split(ControlChars.Lf)
            Dim entity As String = String.Empty
            Dim path As New List(Of PointF)
            Dim x As Double = 0
            For i As Integer = 0 To lines.Length - 2 Step 2
                Dim code As Integer
                If Not Integer.TryParse(lines(i).Trim(), code) Then Continue For
                Dim value As String = lines(i + 1).Trim()
                Select Case code
                    Case 0
                        If value <> "VERTEX" Then
                            AddPath(path)
                            path.Clear()
                        End If
                        entity = value
                    Case 10, 11
                        x = Number(value)
                    Case 20, 21
                        If entity = "LWPOLYLINE" OrElse entity = "VERTEX" OrElse entity = "LINE" Then
                            path.Add(New PointF(CSng(x * UnitsPerMm), CSng(Number(value) * UnitsPerMm)))
                        End If
                End Select
            Next
            AddPath(path)
        End Sub

        Private Sub AddPath(path As List(Of PointF))
            For i As Integer = 0 To path.Count - 1
                AddMove(path(i).X, path(i).Y, i > 0)
            Next
        End Sub

        ''' <summary>
        ''' Draws the pen-down moves in black on white, fitted into the control with Y upwards.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _moves.Count = 0 Then Return
            Dim minX As Double = _moves.Min(Function(m) m.X), maxX As Double = _moves.Max(Function(m) m.X)
            Dim minY As Double = _moves.Min(Function(m) m.Y), maxY As Double = _moves.Max(Function(m) m.Y)
            Dim scale As Double = Math.Min((Width - 2 * Border) / Math.Max(maxX - minX, 1), (Height - 2 * Border) / Math.Max(maxY - minY, 1))
            Dim last As PointF? = Nothing
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each m As PenMove In _moves
                Dim p As New PointF(CSng(Border + (m.X - minX) * scale), CSng(Height - Border - (m.Y - minY) * scale))
                If m.Down AndAlso last.HasValue Then e.Graphics.DrawLine(Pens.Black, last.Value, p)
                last = p
            Next
        End Sub

    End Class

End Namespace
