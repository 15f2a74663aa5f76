' Stand-in for the Crystal Reports runtime (a report renderer that does not run here). It is not
' SAP's code: it holds only the types and members the programs use. A report keeps its parameter
' values, text objects by section and data table, made on first use by name or index, and shows
' them as plain text: the viewer control displays that text, and PrintToPrinter writes it to
' standard output. The .rpt layouts themselves are not drawn.
Imports System.Collections.Generic
Imports System.Data
Imports System.Text

Namespace CrystalDecisions.Shared
    Public Interface IParameterField
    End Interface

    Public MustInherit Class ParameterValue
    End Class

    Public Class ParameterDiscreteValue
        Inherits ParameterValue
        Public Property Value As Object
    End Class

    Public Class ParameterValues
        Inherits List(Of ParameterValue)

        ''' <summary>Keeps a copy: the code re-adds one instance with a new Value for every parameter.</summary>
        Public Shadows Sub Add(ByVal value As ParameterValue)
            MyBase.Add(New ParameterDiscreteValue With {.Value = CType(value, ParameterDiscreteValue).Value})
        End Sub
    End Class

    Public Class ParameterField
        Implements IParameterField
        Public Property Name As String
        Public ReadOnly Property CurrentValues As New ParameterValues
    End Class

    Public Class ParameterFields
        Inherits List(Of ParameterField)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ParameterField
            Get
                Dim field As ParameterField = Find(Function(p) p.Name = name)
                If field Is Nothing Then
                    field = New ParameterField With {.Name = name}
                    Add(field)
                End If
                Return field
            End Get
        End Property
    End Class

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(1)
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportObject
        Public Property Name As String
    End Class

    Public Class TextObject
        Inherits ReportObject
        Public Property Text As String = ""
    End Class

    Public Class ReportObjects
        Inherits List(Of ReportObject)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                Dim obj As ReportObject = Find(Function(o) o.Name = name)
                If obj Is Nothing Then
                    obj = New TextObject With {.Name = name}
                    Add(obj)
                End If
                Return obj
            End Get
        End Property
    End Class

    Public Class Section
        Public Property Name As String
        Public ReadOnly Property ReportObjects As New ReportObjects
    End Class

    Public Class Sections
        Inherits List(Of Section)

        Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While Count <= index
                    Add(New Section With {.Name = "Section" & (Count + 1)})
                End While
                Return MyBase.Item(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class ParameterFieldDefinition
        Implements CrystalDecisions.Shared.IParameterField
    End Class

    Public Class ParameterFieldDefinitions
        ''' <summary>
        ''' Unlike Crystal, whose collection holds the report's own parameter definitions, any index
        ''' here gives a new empty definition, with no range check and no link to ParameterFields.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                Return New ParameterFieldDefinition
            End Get
        End Property
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New ParameterFieldDefinitions
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private v_data As DataTable
        Public ReadOnly Property ParameterFields As New CrystalDecisions.Shared.ParameterFields
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property PrintOptions As New PrintOptions

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            v_data = dataTable
        End Sub

        ''' <summary>The report as text: name, parameters, text objects by section, data rows.</summary>
        Public Overrides Function ToString() As String
            Dim sb As New StringBuilder
            Dim resource As String = ""
            If TypeOf Me Is ReportClass Then resource = " (" & CType(Me, ReportClass).FullResourceName & ")"
            sb.AppendLine("Report: " & Me.GetType().Name & resource)
            For Each p As CrystalDecisions.Shared.ParameterField In ParameterFields
                Dim values As New List(Of String)
                For Each v As CrystalDecisions.Shared.ParameterDiscreteValue In p.CurrentValues
                    values.Add(If(v.Value, "").ToString())
                Next
                sb.AppendLine(p.Name & " = " & String.Join(", ", values))
            Next
            For Each s As Section In ReportDefinition.Sections
                For Each o As ReportObject In s.ReportObjects
                    sb.AppendLine(s.Name & "." & o.Name & " = " & CType(o, TextObject).Text)
                Next
            Next
            If v_data IsNot Nothing Then
                sb.AppendLine("Data: " & v_data.TableName & ", " & v_data.Rows.Count & " rows")
                For Each r As DataRow In v_data.Rows
                    Dim cells As New List(Of String)
                    For Each c As Object In r.ItemArray
                        cells.Add(c.ToString())
                    Next
                    sb.AppendLine(String.Join(" | ", cells))
                Next
            End If
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Unlike Crystal's PrintToPrinter, which sends the pages to the printer, this ignores
        ''' collated, startPageN and endPageN. Each of the nCopies copies writes the whole report
        ''' text under the printer name, and zero or fewer copies write nothing.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            For copy As Integer = 1 To nCopies
                Console.WriteLine("Printer '" & PrintOptions.PrinterName & "':")
                Console.Write(ToString())
            Next
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Enum ToolPanelViewType
        None
        GroupTree
        ParameterPanel
    End Enum

    ''' <summary>Shows its report as text, drawn again when the form is shown, as values arrive after binding.</summary>
    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.UserControl

        Private ReadOnly v_page As New Global.System.Windows.Forms.TextBox With {
            .Multiline = True, .ReadOnly = True, .ScrollBars = Global.System.Windows.Forms.ScrollBars.Both,
            .WordWrap = False, .Dock = Global.System.Windows.Forms.DockStyle.Fill,
            .Font = New Global.System.Drawing.Font(Global.System.Drawing.FontFamily.GenericMonospace, 9)}
        Private v_source As Object

        Public Property ActiveViewIndex As Integer
        Public Property ToolPanelView As ToolPanelViewType
        ''' <summary>
        ''' These Show and Display flags are only stored, because this viewer is a text box with no
        ''' toolbar, group tree or status bar; Crystal's viewer shows or hides those parts by them.
        ''' </summary>
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowParameterPanelButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowCopyButton As Boolean = True
        Public Property ShowLogo As Boolean = True
        Public Property ShowTextSearchButton As Boolean = True
        Public Property DisplayStatusBar As Boolean = True

        Public Sub New()
            Controls.Add(v_page)
        End Sub

        Public Property ReportSource As Object
            Get
                Return v_source
            End Get
            Set(ByVal value As Object)
                v_source = value
                RefreshReport()
            End Set
        End Property

        Public Sub Zoom(ByVal ZoomLevel As Integer)
            v_page.Font = New Global.System.Drawing.Font(v_page.Font.FontFamily, 9.0F * ZoomLevel / 100)
        End Sub

        Private Sub RefreshReport()
            v_page.Text = If(v_source Is Nothing, "", v_source.ToString().Replace(vbLf, vbCrLf))
        End Sub

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            Dim form As Global.System.Windows.Forms.Form = FindForm()
            If form IsNot Nothing Then AddHandler form.Shown, Sub() RefreshReport()
        End Sub
    End Class
End Namespace
