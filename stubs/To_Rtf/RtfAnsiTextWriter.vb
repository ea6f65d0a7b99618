' Stand-in for the outside library To_Rtf (no registry serves it), written from the program's callers in src/.
' A small RTF writer: only the members the callers use. The output is 7-bit ASCII RTF (cp1252 as \'xx,
' other characters as \uN?); tables are buffered and written at EndRow; the document is assembled at Generate.
Option Strict Off
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text

Namespace To_Rtf

    ''' <summary>Border colours passed as cellBorderColor:=RtfAnsiColor.Black (ARGB value).</summary>
    Public Enum RtfAnsiColor As Integer
        Black = &HFF000000
    End Enum

    Public Class RtfAnsiTextWriter

        Public Enum Align As Integer
            Left = 0
            Center = 1
            Right = 2
            Justify = 3
            ALIGN_GAUCHE = 0
            ALIGN_CENTRE = 1
            ALIGN_DROIT = 2
            ALIGN_JUSTIFIE = 3
        End Enum

        ''' <summary>Vertical alignment of a cell; 0 (None) writes no alignment.</summary>
        Public Enum VerticalAlign As Integer
            None = 0
            AlignNone = 0
            Top = 1
            Center = 2
            VA_Centered = 2
            Bottom = 3
        End Enum

        Public Enum RgbColor As Integer
            Black = &HFF000000
        End Enum

        Public Enum Colors As Integer
            Black = &HFF000000
        End Enum

        Private Structure CellDecl
            Public Width As Integer
            Public VAlign As VerticalAlign
        End Structure

        Private ReadOnly _out As TextWriter
        Private ReadOnly _fontName As String
        Private ReadOnly _fontHalfPoints As Integer
        Private ReadOnly _body As New StringBuilder()
        Private _row As StringBuilder              ' Nothing when no row is open
        Private ReadOnly _cells As New List(Of CellDecl)()
        Private _cellsWritten As Integer
        Private _cellOpen As Boolean
        Private _gap, _padL, _padR, _padB, _padT As Integer
        Private _depth As Integer
        Private ReadOnly _alignStack As New Stack(Of Align)()
        Private _align As Align = Align.Left
        Private _paraOpen As Boolean
        Private _listMode As Boolean
        Private _bulletPending As Boolean
        Private _generated As Boolean
        Private _bold, _italic, _underline As Boolean
        Private _fontSize As Single

        Public Sub New(output As TextWriter, font As Font)
            If output Is Nothing Then Throw New ArgumentNullException(NameOf(output))
            _out = output
            _fontName = If(font Is Nothing, "Serif", font.Name)
            _fontSize = If(font Is Nothing, 12.0F, font.SizeInPoints)
            _fontHalfPoints = CInt(Math.Round(_fontSize * 2))
        End Sub

        Private ReadOnly Property Cur As StringBuilder
            Get
                Return If(_row, _body)
            End Get
        End Property

        ' ---- Character formatting: written on every assignment, kept until changed or the group closes ----
        Public Property Bold As Boolean
            Get
                Return _bold
            End Get
            Set(value As Boolean)
                _bold = value : Cur.Append(If(value, "\b ", "\b0 "))
            End Set
        End Property

        Public Property Italic As Boolean
            Get
                Return _italic
            End Get
            Set(value As Boolean)
                _italic = value : Cur.Append(If(value, "\i ", "\i0 "))
            End Set
        End Property

        Public Property Underline As Boolean
            Get
                Return _underline
            End Get
            Set(value As Boolean)
                _underline = value : Cur.Append(If(value, "\ul ", "\ulnone "))
            End Set
        End Property

        Public Property FontSize As Single
            Get
                Return _fontSize
            End Get
            Set(value As Single)
                _fontSize = value : Cur.Append("\fs").Append(CInt(Math.Round(value * 2))).Append(" ")
            End Set
        End Property

        ' ---- Text ----
        Public Sub WriteString(text As String)
            If String.IsNullOrEmpty(text) Then Return
            If _row Is Nothing Then
                If _bulletPending Then
                    _body.Append("{\ulnone\b0 \'95\tab }")
                    _bulletPending = False
                End If
                _paraOpen = True
            End If
            AppendEscaped(Cur, text)
        End Sub

        Public Sub NewLine()
            If _row IsNot Nothing Then
                _row.Append("\line ")
                Return
            End If
            _body.Append("\par").Append(vbCrLf)
            _paraOpen = False
            If _listMode Then _bulletPending = True
        End Sub

        Public Sub NewParagraph(Optional alignment As Align = Align.Left)
            ClosePara()
            _align = alignment
            Cur.Append("\pard").Append(AlignWord(_align)).Append(" ")
        End Sub

        Public Sub InsertTab()
            Cur.Append("\tab ")
            If _row Is Nothing Then _paraOpen = True
        End Sub

        ' ---- Groups ----
        Public Sub WriteStartGroup()
            Cur.Append("{")
            _depth += 1
            _alignStack.Push(_align)
        End Sub

        Public Sub WriteEndGroup()
            If _depth <= 0 Then Return          ' a stray "}" would end the document
            Cur.Append("}")
            _depth -= 1
            _align = _alignStack.Pop()
        End Sub

        ' ---- Tables ----
        Public Sub BeginRow(cellWidth As Integer, cellPadding As Integer, cellPaddingRight As Integer,
                            cellPaddingBottom As Integer, cellPaddingTop As Integer)
            If _row IsNot Nothing Then EndRow()
            ClosePara()
            _row = New StringBuilder()
            _cells.Clear()
            _cellsWritten = 0
            _cellOpen = False
            _gap = cellWidth : _padL = cellPadding : _padR = cellPaddingRight
            _padB = cellPaddingBottom : _padT = cellPaddingTop
        End Sub

        ''' <summary>Declares the next cell of the open row. The border colour is accepted in any form
        ''' (Integer, enum, System.Drawing.Color or omitted); the callers always mean black.</summary>
        Public Sub DeclareCell(cellWidthTwips As Integer,
                               Optional cellBorderColor As Object = Nothing,
                               Optional VerticalAlign As Global.To_Rtf.RtfAnsiTextWriter.VerticalAlign = Global.To_Rtf.RtfAnsiTextWriter.VerticalAlign.Top,
                               Optional cellMarginLeft As Integer = 0, Optional cellMarginTop As Integer = 0,
                               Optional cellMarginRight As Integer = 0, Optional cellMarginBottom As Integer = 0)
            _cells.Add(New CellDecl With {.Width = cellWidthTwips, .VAlign = VerticalAlign})
        End Sub

        Public Sub BeginCell(bordered As Boolean)
            If _row Is Nothing Then Return
            If _cellOpen Then EndCell()
            _row.Append("\pard\intbl ")
            _cellOpen = True
        End Sub

        Public Sub EndCell()
            If _row Is Nothing Then Return
            If Not _cellOpen Then _row.Append("\pard\intbl ")
            _row.Append("\cell ")
            _cellOpen = False
            _cellsWritten += 1
        End Sub

        Public Sub EndRow()
            If _row Is Nothing Then Return
            If _cellOpen Then EndCell()
            Dim content As StringBuilder = _row
            _row = Nothing
            Do While _cells.Count < _cellsWritten
                _cells.Add(New CellDecl With {.Width = 1500, .VAlign = VerticalAlign.Top})
            Loop
            Do While _cellsWritten < _cells.Count
                content.Append("\pard\intbl\cell ")
                _cellsWritten += 1
            Loop
            If _cells.Count = 0 Then Return
            Dim sb As StringBuilder = Cur
            sb.Append("\trowd\trgaph").Append(_gap).Append("\trleft0")
            sb.Append("\trpaddl").Append(_padL).Append("\trpaddt").Append(_padT)
            sb.Append("\trpaddr").Append(_padR).Append("\trpaddb").Append(_padB)
            sb.Append("\trpaddfl3\trpaddft3\trpaddfr3\trpaddfb3").Append(vbCrLf)
            Dim x As Integer = 0
            For Each c As CellDecl In _cells
                Select Case c.VAlign
                    Case VerticalAlign.Top : sb.Append("\clvertalt")
                    Case VerticalAlign.Center : sb.Append("\clvertalc")
                    Case VerticalAlign.Bottom : sb.Append("\clvertalb")
                End Select
                For Each side As String In {"t", "l", "b", "r"}
                    sb.Append("\clbrdr").Append(side).Append("\brdrs\brdrw10\brdrcf1")
                Next
                x += Math.Max(c.Width, 1)
                sb.Append("\cellx").Append(x).Append(vbCrLf)
            Next
            sb.Append(content.ToString())
            sb.Append("\row").Append(vbCrLf).Append("\pard").Append(AlignWord(_align)).Append(" ")
            _cells.Clear()
            _cellsWritten = 0
        End Sub

        ' ---- Lists ----
        Public Sub StartBulletList()
            ClosePara()
            Cur.Append("\pard\li360\fi-360").Append(AlignWord(_align)).Append(" ")
            _listMode = True
            _bulletPending = True
        End Sub

        Public Sub NewBulletListEntry()
            StartBulletList()
        End Sub

        Public Sub EndBulletList()
            ClosePara()
            Cur.Append("\pard").Append(AlignWord(_align)).Append(" ")
            _listMode = False
            _bulletPending = False
        End Sub

        Public Sub EndNumberedListEntry()
            EndBulletList()
        End Sub

        ' ---- Image and page number ----
        Public Sub InsertImage(image As Image)
            If image Is Nothing Then Return
            ClosePara()
            Dim bytes As Byte()
            Using ms As New MemoryStream()
                image.Save(ms, ImageFormat.Png)
                bytes = ms.ToArray()
            End Using
            Dim dpiX As Single = If(image.HorizontalResolution > 0, image.HorizontalResolution, 96.0F)
            Dim dpiY As Single = If(image.VerticalResolution > 0, image.VerticalResolution, 96.0F)
            Dim sb As StringBuilder = Cur
            sb.Append("{\pict\pngblip\picw").Append(image.Width).Append("\pich").Append(image.Height)
            sb.Append("\picwgoal").Append(CInt(image.Width * 1440 / dpiX))
            sb.Append("\pichgoal").Append(CInt(image.Height * 1440 / dpiY)).Append(vbCrLf)
            For i As Integer = 0 To bytes.Length - 1
                sb.Append(bytes(i).ToString("x2"))
                If i Mod 64 = 63 Then sb.Append(vbCrLf)
            Next
            sb.Append("}\par").Append(vbCrLf)
        End Sub

        Public Sub InsertPageNumber()
            Cur.Append("{\field{\*\fldinst PAGE }{\fldrslt 1}}")
            If _row Is Nothing Then _paraOpen = True
        End Sub

        ' ---- Output ----
        ''' <summary>Closes any open row and groups, writes the document to the TextWriter and flushes it
        ''' (the writer is left open). A second call does nothing.</summary>
        Public Sub Generate()
            If _generated Then Return
            _generated = True
            EndRow()
            Do While _depth > 0
                WriteEndGroup()
            Loop
            Dim font As New StringBuilder()
            AppendEscaped(font, _fontName)
            _out.Write("{\rtf1\ansi\ansicpg1252\deff0\deflang1036\uc1{\fonttbl{\f0\froman\fcharset0 " & font.ToString() & ";}}")
            _out.Write("{\colortbl;\red0\green0\blue0;}" & vbCrLf)
            _out.Write("\paperw11906\paperh16838\margl567\margr567\margt850\margb850" & vbCrLf)
            _out.Write("\pard\plain\f0\fs" & _fontHalfPoints & " ")
            _out.Write(_body.ToString())
            _out.Write("}" & vbCrLf)
            _out.Flush()
        End Sub

        ' ---- Helpers ----
        Private Sub ClosePara()
            If _row Is Nothing AndAlso _paraOpen Then
                _body.Append("\par").Append(vbCrLf)
                _paraOpen = False
            End If
        End Sub

        Private Shared Function AlignWord(a As Align) As String
            Select Case a
                Case Align.Center : Return "\qc"
                Case Align.Right : Return "\qr"
                Case Align.Justify : Return "\qj"
                Case Else : Return "\ql"
            End Select
        End Function

        ' Unicode values of cp1252 bytes 0x80-0x9F (0 = undefined byte).
        Private Shared ReadOnly Cp1252High As Integer() = {
            &H20AC, 0, &H201A, &H192, &H201E, &H2026, &H2020, &H2021, &H2C6, &H2030, &H160, &H2039, &H152, 0, &H17D, 0,
            0, &H2018, &H2019, &H201C, &H201D, &H2022, &H2013, &H2014, &H2DC, &H2122, &H161, &H203A, &H153, 0, &H17E, &H178}

        Private Shared Sub AppendEscaped(sb As StringBuilder, text As String)
            Dim i As Integer = 0
            Do While i < text.Length
                Dim ch As Char = text(i)
                Dim code As Integer = AscW(ch) And &HFFFF
                Select Case ch
                    Case "\"c, "{"c, "}"c
                        sb.Append("\"c).Append(ch)
                    Case ControlChars.Cr
                        If i + 1 < text.Length AndAlso text(i + 1) = ControlChars.Lf Then i += 1
                        sb.Append("\line ")
                    Case ControlChars.Lf
                        sb.Append("\line ")
                    Case ControlChars.Tab
                        sb.Append("\tab ")
                    Case Else
                        If code >= 32 AndAlso code < 128 Then
                            sb.Append(ch)
                        ElseIf code < 32 Then
                            ' other control characters are dropped
                        ElseIf code >= &HA0 AndAlso code <= &HFF Then
                            sb.Append("\'").Append(code.ToString("x2"))
                        Else
                            Dim b As Integer = Array.IndexOf(Cp1252High, code)
                            If b >= 0 Then
                                sb.Append("\'").Append((&H80 + b).ToString("x2"))
                            Else
                                ' braced, so that readers which skip the character after \uN? lose nothing
                                sb.Append("{\u").Append(If(code > 32767, code - 65536, code)).Append("?}")
                            End If
                        End If
                End Select
                i += 1
            Loop
        End Sub

    End Class

End Namespace
