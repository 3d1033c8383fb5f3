' Stand-in for FastReport .NET (the report engine with its preview and designer controls), which
' cannot be had here. Report.Load reads the .frx template (XML): its <Parameter Name=…> elements
' become Parameters and its bands say what to print; RegisterData keeps the DataSet; Show renders,
' band by band, only the template's texts with [参数] and [表.列] filled in (one line per row of a
' DataBand's data source) as plain text into the PreviewControl, or into a window of its own when none
' is set; Design, and a DesignerControl given the report, show the template text. Only the members the
' program calls.
Namespace Global.FastReport

    <Flags>
    Public Enum PreviewButtons
        None = 0
        Print = 1
    End Enum

    Public Class Report
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Preview As Preview.PreviewControl
        Public ReadOnly Parameters As New List(Of Data.Parameter)
        Friend _xml As System.Xml.Linq.XDocument
        Private _file As String = ""
        Private ReadOnly _data As New Dictionary(Of String, DataSet)

        Public WriteOnly Property ReportResourceString As String
            Set(value As String)
                If value <> "" Then Take(System.Xml.Linq.XDocument.Parse(value), "")
            End Set
        End Property

        Public ReadOnly Property IsRunning As Boolean
            Get
                Return False
            End Get
        End Property

        Public Sub Load(path As String)
            Dim p As String = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If Not IO.File.Exists(p) Then Throw New IO.FileNotFoundException("报表文件不存在: " & path, path)
            Take(System.Xml.Linq.XDocument.Load(p), IO.Path.GetFileName(p))
        End Sub

        Private Sub Take(xml As System.Xml.Linq.XDocument, file As String)
            _xml = xml
            _file = file
            _data.Clear()
            Parameters.Clear()
            For Each p In xml.Descendants("Parameter")
                Parameters.Add(New Data.Parameter With {.Name = CStr(p.Attribute("Name"))})
            Next
        End Sub

        Public Sub RegisterData(data As DataSet, name As String)
            _data(name) = data
        End Sub

        Public Sub Show()
            If _xml Is Nothing Then Throw New InvalidOperationException("未加载报表")
            Dim text As New System.Text.StringBuilder
            For Each band In _xml.Descendants().Where(Function(b) b.Name.LocalName.EndsWith("Band"))
                Dim source As String = CStr(band.Attribute("DataSource"))
                Dim texts = band.Elements("TextObject").Select(Function(t) CStr(t.Attribute("Text")))
                If source Is Nothing Then
                    text.AppendLine(String.Join(" ", texts.Select(Function(t) Fill(t, Nothing, Nothing))))
                Else
                    Dim table As DataTable = Find(source)
                    If table Is Nothing Then Continue For
                    For Each row As DataRow In table.Rows
                        text.AppendLine(String.Join(" ", texts.Select(Function(t) Fill(t, source, row))))
                    Next
                End If
            Next
            If Preview IsNot Nothing Then
                Preview.Text = text.ToString()
            Else
                Window(New Preview.PreviewControl, text.ToString(), "预览")
            End If
        End Sub

        Public Sub Design()
            If _xml Is Nothing Then Throw New InvalidOperationException("未加载报表")
            Window(New Design.StandardDesigner.DesignerControl, _xml.ToString(), "报表设计 " & _file)
        End Sub

        Private Shared Sub Window(view As Control, text As String, title As String)
            Using f As New Form With {.Text = title, .Size = New Size(800, 600)}
                view.Text = text
                view.Dock = DockStyle.Fill
                f.Controls.Add(view)
                f.ShowDialog()
            End Using
        End Sub

        Private Function Find(source As String) As DataTable
            For Each d In _data
                If d.Value.Tables.Contains(source) Then Return d.Value.Tables(source)
                If d.Key = source AndAlso d.Value.Tables.Count > 0 Then Return d.Value.Tables(0)
            Next
            Return Nothing
        End Function

        ' [名称] takes a parameter's value, [数据源.列] the column of the current row.
        Private Function Fill(text As String, source As String, row As DataRow) As String
            Return System.Text.RegularExpressions.Regex.Replace(If(text, ""), "\[([^\[\]]+)\]",
                Function(m)
                    Dim key As String = m.Groups(1).Value
                    If row IsNot Nothing AndAlso key.StartsWith(source & ".") AndAlso row.Table.Columns.Contains(key.Substring(source.Length + 1)) Then
                        Return Convert.ToString(row(key.Substring(source.Length + 1)))
                    End If
                    Dim p = Parameters.FirstOrDefault(Function(x) x.Name = key)
                    Return If(p Is Nothing, m.Value, Convert.ToString(p.Value))
                End Function)
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Namespace Data
        Public Class Parameter
            Public Name As String
            Public Value As Object
        End Class
    End Namespace

    Namespace Utils
        Public Enum UIStyle
            Office2003
            Office2007Black
        End Enum

        ''' <summary>The read-only text both controls show.</summary>
        Public Class TextView
            Inherits UserControl
            Public UIStyle As UIStyle
            Protected ReadOnly Box As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill}

            Public Sub New()
                Controls.Add(Box)
            End Sub

            Public Overrides Property Text As String
                Get
                    Return Box.Text
                End Get
                Set(value As String)
                    Box.Text = value
                End Set
            End Property
        End Class
    End Namespace

    Namespace Preview
        Public Class PreviewControl
            Inherits Utils.TextView
            Public PageOffset As Point
            Private ReadOnly Bar As New ToolStrip With {.Dock = DockStyle.Top}

            ''' <summary>The toolbar's 打印 prints the page; a print error (no printer) is shown as the print screens show it.</summary>
            Public Sub New()
                Bar.Items.Add("打印", Nothing, Sub()
                                                 Try
                                                     Print()
                                                 Catch ex As Exception
                                                     MsgBox(ex.Message, MsgBoxStyle.Information, "错误提示")
                                                 End Try
                                             End Sub)
                Controls.Add(Bar)
            End Sub

            ''' <summary>Without PreviewButtons.Print (Frm_print_kdd, which has its own 打印) there is no toolbar.</summary>
            Public WriteOnly Property Buttons As PreviewButtons
                Set(value As PreviewButtons)
                    Bar.Visible = value.HasFlag(PreviewButtons.Print)
                End Set
            End Property

            ''' <summary>Prints the rendered text on the default printer.</summary>
            Public Sub Print()
                Using doc As New Printing.PrintDocument
                    AddHandler doc.PrintPage, Sub(s, e) e.Graphics.DrawString(Text, Font, Brushes.Black, e.MarginBounds.Location)
                    doc.Print()
                End Using
            End Sub
        End Class
    End Namespace

    Namespace Design.StandardDesigner
        Public Class DesignerControl
            Inherits Utils.TextView
            Implements System.ComponentModel.ISupportInitialize
            Public AskSave As Boolean
            Public LayoutState As String

            ''' <summary>The report designed here: the control shows its template.</summary>
            Public WriteOnly Property Report As Report
                Set(value As Report)
                    Text = If(value._xml?.ToString(), "")
                End Set
            End Property

            Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            End Sub

            Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            End Sub
        End Class
    End Namespace
End Namespace
