' Every test here reads or writes the user's files under HOME, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Word's part in the tests: it creates the add-in, connects it to a document and loads its
''' ribbon, and presses the ribbon's controls by calling their callbacks by name.
''' </summary>
Friend Class AddInHost
    Implements IRibbonUI

    Public Shared ReadOnly TrialFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Veldafen, Inc", "GradeAssist41.txt")
    Public Shared ReadOnly UserFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "GradeAssistComments.xml")

    Public ReadOnly Word As Microsoft.Office.Interop.Word.Application
    Public ReadOnly AddIn As New ConnectCW41()
    Public ReadOnly Ribbon As XElement
    Public ReadOnly Invalidated As New List(Of String)

    ''' <summary>
    ''' Starts the add-in on the text, all of it selected. Unless told otherwise, the trial is
    ''' first installed afresh by the installer's own Install.
    ''' </summary>
    Public Sub New(documentText As String, Optional installTrial As Boolean = True)
        If File.Exists(TrialFile) Then File.Delete(TrialFile)
        If installTrial Then Call New InstallerActions.InstallerActionsAPA3().Install(New Hashtable())
        Word = New Microsoft.Office.Interop.Word.Application(documentText)
        AddIn.OnConnection(Word, Extensibility.ext_ConnectMode.ext_cm_Startup, AddIn, Nothing)
        Ribbon = XElement.Parse(AddIn.GetCustomUI("Microsoft.Word.Document"))
        CallByName(AddIn, Ribbon.@onLoad, CallType.Method, Me)
    End Sub

    Public Sub Press(id As String)
        Dim control = Ribbon.Descendants().Single(Function(e) e.@id = id)
        CallByName(AddIn, control.@onAction, CallType.Method, New Control(id))
    End Sub

    Public Sub InvalidateControl(ControlID As String) Implements IRibbonUI.InvalidateControl
        Invalidated.Add(ControlID)
    End Sub

End Class

Friend Class Control
    Implements IRibbonControl

    Public Sub New(id As String)
        Me.Id = id
    End Sub

    Public ReadOnly Property Id As String Implements IRibbonControl.Id

End Class
