Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What every test starts from: the Tally stand-in's company at hand, the settings at their
''' defaults and loaded into the globals, demo mode; and no form left behind.
''' </summary>
Public MustInherit Class FormTests
    Implements IDisposable

    Protected Shared ReadOnly Tally As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/tally"))
    Protected Shared ReadOnly SampleBook As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sample.xlsx")

    Friend Shared ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    Public Sub New()
        Environment.SetEnvironmentVariable("TALLY_DSN_DIR", Tally)
        For Each setting As Configuration.SettingsProperty In MySettings.Default.Properties
            MySettings.Default(setting.Name) = Convert.ChangeType(setting.DefaultValue, setting.PropertyType)
        Next
        LoadSettings()
        LicCheck = False
        TallyCmpName = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.SelectItems = Nothing : Forms.PrintForm = Nothing : Forms.Register = Nothing : Forms.fHelp = Nothing
        Forms.LabelGenerator = Nothing : Forms.Validation = Nothing : Forms.Config = Nothing : Forms.Main = Nothing
    End Sub

    ''' <summary>
    ''' Shows the form and lets it finish loading.
    ''' </summary>
    Protected Shared Function Shown(Of T As Form)(ByVal form As T) As T
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Runs the action, answering every message box that it shows; returns their texts.
    ''' </summary>
    Protected Shared Function Answering(ByVal answer As DialogResult, ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using watch As New Timer With {.Interval = 100}
            AddHandler watch.Tick, Sub()
                                       For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                           texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(box))
                                           box.DialogResult = answer
                                       Next
                                   End Sub
            watch.Start()
            action()
            Application.DoEvents()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' The values of a grid column, row by row.
    ''' </summary>
    Protected Shared Function Column(ByVal grid As DataGridView, ByVal index As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(index).Value)).ToArray()
    End Function
End Class
