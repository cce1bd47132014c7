Imports System.Drawing
Imports Microsoft.Office.Core.MsoButtonStyle
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic
Imports CustomComments

<Runtime.InteropServices.Guid("F4E4453A-D801-414b-8892-9764365D2970"), Runtime.InteropServices.ProgId("CWComments4.ConnectCW41")>
Partial Public Class ConnectCW41

    Implements Extensibility.IDTExtensibility2
    Implements IRibbonExtensibility
    Implements CustomComments.IComments

    ''' <summary>
    ''' Set only in OnConnection. Every comment-inserting handler below reads Selection from it, so
    ''' those handlers rely on OnConnection having run first.
    ''' </summary>
    Private applicationObject As Word.Application
    Private addInInstance As Object
    ''' <summary>
    ''' Starts True. It is overwritten only by ValidatebyDate and ValidatebyFile, and read by
    ''' EnableButton and NotEnableButton, so it is the single switch between the working and the
    ''' expired ribbon state.
    ''' </summary>
    Private isEnabled As Boolean = True
    ''' <summary>
    ''' ValidatebyFile builds the marker file name from this value as ProductName &amp; ".txt".
    ''' Changing the string points the check at a different file, which a first run will then create
    ''' with a new expiry.
    ''' </summary>
    Dim ProductName As String = "GradeAssist41"
    ''' <summary>
    ''' Chooses the check OnConnection runs. True uses the per-user file written on first run
    ''' (ValidatebyFile); False uses only the fixed expiry fields below (ValidatebyDate).
    ''' </summary>
    Dim Trial As Boolean = True
    ''' <summary>
    ''' The fixed expiry checked by ValidatebyDate, compared year first, then month, then day. The
    ''' day named here still counts as valid.
    ''' </summary>
    Dim expyear As Integer = 2019
    Dim expmonth As Integer = 6
    Dim expday As Integer = 30
    Dim FILE_NAME As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Veldafen, Inc\Counts.txt"
    Dim CountsValid As Boolean = False

    ''' <summary>
    ''' The remaining IDTExtensibility2 members must exist to satisfy the interface. They are empty,
    ''' so shutdown, add-in list changes and disconnection leave isEnabled and applicationObject as
    ''' they are.
    ''' </summary>
    Public Sub OnBeginShutdown(ByRef custom As Array) Implements Extensibility.IDTExtensibility2.OnBeginShutdown
    End Sub

    Public Sub OnAddInsUpdate(ByRef custom As Array) Implements Extensibility.IDTExtensibility2.OnAddInsUpdate
    End Sub

    Public Sub OnStartupComplete(ByRef custom As Array) Implements Extensibility.IDTExtensibility2.OnStartupComplete
    End Sub

    Public Sub OnDisconnection(ByVal RemoveMode As Extensibility.ext_DisconnectMode, ByRef custom As Array) Implements Extensibility.IDTExtensibility2.OnDisconnection
    End Sub

    ''' <summary>
    ''' Word calls this once when it loads the add-in. Validation runs before the host is stored,
    ''' but neither check touches applicationObject; both use only the clock and the file system. An
    ''' exception from ValidatebyFile, such as a marker file whose first line is not a number,
    ''' leaves this method before applicationObject is assigned.
    ''' </summary>
    Public Sub OnConnection(ByVal application As Object, ByVal connectMode As Extensibility.ext_ConnectMode, ByVal addInInst As Object, ByRef custom As Array) Implements Extensibility.IDTExtensibility2.OnConnection
        ' With Trial True the file-based window decides; note that ValidatebyFile itself also
        ' calls ValidatebyDate on a first run.
        If Trial = False Then
            ValidatebyDate()
        Else : ValidatebyFile()
        End If
        ' The host arrives as a late-bound Object; the cast fails with InvalidCastException if the
        ' host is not Word.
        applicationObject = CType(application, Word.Application)
        addInInstance = addInInst
    End Sub

    ''' <summary>
    ''' Created together with the add-in object. Every IComments member below forwards to this
    ''' instance, and InsertCustomComment asks it for the text to insert.
    ''' </summary>
    Private Comments As New Comments

    ''' <summary>
    ''' Hands the ribbon UI object to Comments, which can then use it later, for example to ask the
    ''' ribbon to refresh its dynamic content.
    ''' </summary>
    Public Sub OnRibbonLoaded(ByVal ribbon As IRibbonUI) Implements CustomComments.IComments.OnRibbonLoaded
        Comments.OnRibbonLoaded(ribbon)
    End Sub

    ''' <summary>
    ''' Inserts an empty comment on the current selection so the user can type their own text into
    ''' it.
    ''' </summary>
    Public Sub Comment(ByVal control As IRibbonControl)
        ' Comments.Add takes the anchor range as its first argument, so the comment attaches to
        ' exactly what is selected. With only a caret, it attaches at the caret position.
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        ' The interop Add signature takes the text as a Variant, hence Object; an empty string
        ' yields a blank comment.
        Dim commentText As Object = ""
        docComments.Add(selRange, commentText)
    End Sub

    ''' <summary>
    ''' This and the next four members only forward the ribbon control to Comments unchanged, so
    ''' visibility, dynamic menu content, labels, comment text and editing are all decided there,
    ''' per control.
    ''' </summary>
    Public Function RootMenuGetVisible(ByVal control As IRibbonControl) As Boolean Implements CustomComments.IComments.RootMenuGetVisible
        Return Comments.RootMenuGetVisible(control)
    End Function

    Public Function RootMenuGetContent(ByVal control As IRibbonControl) As String Implements CustomComments.IComments.RootMenuGetContent
        Return Comments.RootMenuGetContent(control)
    End Function

    Public Function RootMenuGetLabel(ByVal control As IRibbonControl) As String Implements CustomComments.IComments.RootMenuGetLabel
        Return Comments.RootMenuGetLabel(control)
    End Function

    Public Function RootMenuGetCommentText(ByVal control As IRibbonControl) As String Implements CustomComments.IComments.RootMenuGetCommentText
        Return Comments.RootMenuGetCommentText(control)
    End Function

    Public Sub EditComments(ByVal control As IRibbonControl) Implements CustomComments.IComments.EditComments
        Comments.EditComments(control)
    End Sub

    ''' <summary>
    ''' A single handler can serve many menu items, because the text is looked up per control rather
    ''' than fixed in the method as in the handlers further down.
    ''' </summary>
    Public Sub InsertCustomComment(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        ' Uses the same lookup the ribbon sees through RootMenuGetCommentText, so the inserted
        ' text matches what that member reports for this control.
        Dim commentText As Object = Comments.RootMenuGetCommentText(control)
        docComments.Add(selRange, commentText)
    End Sub

    ''' <summary>
    ''' Compares today against the fixed expiry fields in order of significance and stores the
    ''' result in isEnabled. Any later year disables. In the expiry year, a later month disables. In
    ''' the expiry month, a later day disables. Everything else, including the expiry day itself,
    ''' enables. For example, with expmonth 6 and expday 30, day 30 of month 6 stays enabled and day
    ''' 1 of month 7 is disabled by the month branch.
    ''' </summary>
    Public Sub ValidatebyDate()
        Dim curDay As Integer
        Dim today As DateTime = DateTime.Now
        curDay = today.Day
        Dim curMonth As Integer = today.Month
        Dim curYear As Integer = today.Year
        ' Each branch requires the more significant parts to be equal before looking at the less
        ' significant ones. Without that, an earlier year with a later month would wrongly
        ' disable.
        If curYear > expyear Then
            isEnabled = False
        ElseIf curYear = expyear And curMonth > expmonth Then
            isEnabled = False
        ElseIf curYear = expyear And curMonth = expmonth And curDay > expday Then
            isEnabled = False
        Else
            isEnabled = True
        End If
    End Sub

    ''' <summary>
    ''' Implements a per-user time window. The first call writes an expiry 14 days ahead into a
    ''' hidden file in the user's Documents folder, and later calls compare the clock against it.
    ''' The outcome goes into isEnabled.
    ''' </summary>
    Public Sub ValidatebyFile()
        Dim filePath As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Veldafen, Inc\"
        ' CreateDirectory would also succeed on an existing folder; the check only skips the call
        ' when the folder is already there.
        If Not IO.Directory.Exists(filePath) Then
            IO.Directory.CreateDirectory(filePath)
        End If
        ' The marker file is named after ProductName, not after FILE_NAME, so the two paths are
        ' independent.
        filePath = filePath & ProductName & ".txt"
        Dim expiryTicks As Long
        Dim reader As IO.StreamReader
        Dim expiryDate As DateTime
        Dim writer As IO.StreamWriter
        ' An existing file means the window was started earlier; only its first line is read.
        If IO.File.Exists(filePath) Then
            ' The True argument lets the reader detect the encoding from a byte order mark, so a
            ' file with or without one parses the same.
            reader = New IO.StreamReader(filePath, True)
            ' The first line is expected to hold DateTime ticks as decimal text. An empty file
            ' gives Nothing, which CLng turns into 0, so the next test disables. Text that is not
            ' a number makes CLng throw, and the exception leaves through OnConnection.
            expiryTicks = CLng(reader.ReadLine())
            reader.Close()
            ' One tick is 100 ns, so a day is 864,000,000,000 ticks and the stored 14 days are
            ' 12,096,000,000,000 ticks ahead of the first run. The difference goes negative only
            ' after that instant; exactly equal still enables.
            If expiryTicks - Now.Ticks < 0L Then
                isEnabled = False
            Else
                isEnabled = True
            End If
        Else
            ' The file does not exist yet, so append mode simply creates it.
            writer = New IO.StreamWriter(filePath, True)
            ' Fixes the window at first run; later runs never rewrite the file, so the expiry does
            ' not slide forward.
            expiryDate = DateTime.Now.AddDays(14)
            ' Written as the Long tick count, matching what the CLng read above expects.
            writer.WriteLine(expiryDate.Ticks)
            ' Closing flushes the line before SetAttributes touches the file.
            writer.Close()
            ' Hiding the file does not stop File.Exists from finding it on later runs.
            IO.File.SetAttributes(filePath, IO.FileAttributes.Hidden)
            ' Immediately overridden by ValidatebyDate on the next line, so on a first run the
            ' fixed expiry fields, not the new 14-day window, decide isEnabled.
            isEnabled = True
            ValidatebyDate()
        End If
    End Sub

    ''' <summary>
    ''' A ribbon getEnabled-style callback: every control wired to it is active exactly while
    ''' isEnabled is True. The ribbon caches the answer until it is invalidated.
    ''' </summary>
    Public Function EnableButton(ByRef control As IRibbonControl) As Boolean
        Return isEnabled
    End Function

    ''' <summary>
    ''' The inverse of EnableButton, for controls that should be usable only after validation has
    ''' failed.
    ''' </summary>
    Public Function NotEnableButton(ByRef control As IRibbonControl) As Boolean
        If isEnabled Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the same ribbon markup from the project resources whatever RibbonID is asked for, so
    ''' every Word window type gets the same ribbon.
    ''' </summary>
    Public Function GetCustomUI(ByVal RibbonID As String) As String Implements IRibbonExtensibility.GetCustomUI
        Return My.Resources.Ribbon
    End Function

    ''' <summary>
    ''' Ribbon image loader: builds the manifest resource name by prefixing the project's root
    ''' namespace. If no resource matches, GetManifestResourceStream returns Nothing and the Bitmap
    ''' constructor fails.
    ''' </summary>
    Public Function LoadImage(ByVal imageName As String) As Bitmap
        Dim thisAssembly As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()
        Dim imageStream As IO.Stream = thisAssembly.GetManifestResourceStream("CWComments4." & imageName)
        ' A Bitmap created from a stream needs that stream to stay open for the bitmap's lifetime,
        ' so the stream must not be disposed here.
        Return New Bitmap(imageStream)
    End Function

    ''' <summary>
    ''' From here on, each handler inserts one fixed feedback sentence on the selection, with the
    ''' same three steps as Comment. Office finds ribbon callbacks by name, so a method's exact
    ''' spelling is part of its link to the ribbon markup and should be kept as is.
    ''' </summary>
    Public Sub DoubleSpace(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Double space all lines on the title page/section."
        docComments.Add(selRange, commentText)
    End Sub

    ''' <summary>
    ''' Title-page feedback: this and the next three handlers cover what the title page must contain
    ''' (name, class, instructor).
    ''' </summary>
    Public Sub NameTitlepage(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The title page/section should include your full name."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub ClassNameSection(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The title page should include the class name and number."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub TeachersName(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Include your instructor's name and title (i.e., Dr., Ms., Professor)"
        docComments.Add(selRange, commentText)
    End Sub

    ''' <summary>
    ''' Title-quality feedback: wording, length, key concepts, abbreviations, subtitles and tone,
    ''' ending with two positive remarks.
    ''' </summary>
    Public Sub TitleContent(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The title should be both accurate and specific to the content of the paper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub TitletooLong(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        ' The length limit lives only in this sentence; nothing here counts the words in the
        ' selection.
        Dim commentText As Object = "The title is too long. A good title is typically no longer than 15 words."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub TitleTooShort(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The title is too short. The title is not sufficiently descriptive of the paper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub KeyConcepts(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The key concepts from your paper should be included in the title of your paper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub TitleAbbreviations(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Titles with abbreviations and acronyms can reduce title clarity."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub Subtitle(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Appropriate use of subtitles can prepare the reader for the paper content. A good subtitle would work well here."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub BoringTitle(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The title needs to be more compelling to encourage potential readers to move beyond the first page."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub CatchyTitle(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Really great title. It describes the content of your paper in a compelling way."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub NiceTitlepage(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Nice work on the title page!"
        docComments.Add(selRange, commentText)
    End Sub

    ''' <summary>
    ''' Introduction feedback. Several method names here carry unusual spellings; they are kept
    ''' because the ribbon locates the handlers by these names.
    ''' </summary>
    Public Sub IntroductionContext(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The introduction should position your paper relative to others' previous work."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub IntroductionImportance(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The introduction needs to make a case for the importance of your paper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub IntorductionCompelling(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The introduction should help readers understand why they should read your paper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub IntroductionAUdience(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Assume an intelligent, but uninformed, audience in writing an introduction."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub IntroductionIContext(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Establish a context here in your introduction, so that your reader may better understand your paper's body and conclusion."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub IntorductionSTructure(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The structure and content of your paper must be indicated in your introduction."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub IntroductionFramework(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The introduction should provide readers a framework for understanding the rest of the paper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub IntrroductionTooLong(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The introduction is too long. Focus on the main points of the paper. This will help guide readers through your paper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub IntrroductionTooShort(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The introduction is too short. Be sure to include the main points of your paper in the introduction. This will help guide readers through your paper."
        docComments.Add(selRange, commentText)
    End Sub

    ''' <summary>
    ''' Positive remarks share the same pattern, so adding a new one means copying a handler,
    ''' changing the text and wiring a control to the new name.
    ''' </summary>
    Public Sub Opening(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Really nice opening to your introduction!"
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub GoodOrganization(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Good organization."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub GreatIntroduction(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Great introduction!"
        docComments.Add(selRange, commentText)
    End Sub

    ''' <summary>
    ''' Thesis feedback: purpose, rationale, placement, absence, clarity, single sentence and
    ''' defined terms.
    ''' </summary>
    Public Sub ThesisPurpose(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The thesis should clearly articulate the purpose of your paper (e.g., persuade, assess, describe, explain, etc.)."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub Rationale(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Each thesis should have clearly developed rationale in the literature."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub Location(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The thesis statement should be located very early in your paper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub ThesisMissing(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The thesis or thesis statement is missing."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub Unclear(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The thesis needs to be clearer and more concise."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub ThesisSingleSentence(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The thesis should be clearly stated in a single sentence."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub OperationallyDefineTerms(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "If a thesis statement contains words or concepts that would be considered operational definitions, these definitions need to be explained as well."
        docComments.Add(selRange, commentText)
    End Sub

    ''' <summary>
    ''' Organization and style feedback about section order, headings, visual consistency and
    ''' wording.
    ''' </summary>
    Public Sub OrganizationLogically(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Order the sections of your paper logically to help a reader understand the flow of your text."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub IntroductoryParagraph(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "This section needs an introductory paragraph to help guide the reader. Introduce the key terms of this section to the reader."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub ClearHeadings(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use clear, concise, and relevant language for names of section headings."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub VisualConsistency(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Order the sections of your paper visually by using consistent font faces, font sizes, and font formatting (e.g., bold) to help readers easily notice the differences between section headings, subsection headings, etc."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub LessisMore(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Less is more. Excessive or flowery language can obscure an author’s arguments or help a reader lose interest."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub TwoSubjects(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "You are dealing with two different subjects/theses. Separate these into distinct sections or papers, each with a clearer focus."
        docComments.Add(selRange, commentText)
    End Sub

    ''' <summary>
    ''' Conclusion feedback, in the order a conclusion is usually built: restate, show significance,
    ''' point to further research, then two faults.
    ''' </summary>
    Public Sub RestateThesis(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Begin your conclusion by restating in more detail the central claim or thesis of your paper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub PointOutSignificance(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "After restating your paper's central claim or thesis, frame the importance of your paper for your readers; highlight why the topic is traditionally significant, new contexts in which the topic is or may be important, or new applications for the ideas, approaches, or findings in your paper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub FurtherResearch(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "A single paper is rarely the definitive word on any particular topic. Identify and suggest to readers future avenues of exploration or research that would complement or extend the ideas or research in your paper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub UnsupportedConclusion(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Your conclusion contains information and/or implications that are little, or not at all, discussed in the body of your paper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub WeakConclusion(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The conclusion is too weak. Revisit the main points of the paper and revise the conclusions to be relevant, focused, and supported by the rest of the paper."
        docComments.Add(selRange, commentText)
    End Sub

    ''' <summary>
    ''' The appendix advice stands alone between the conclusion and punctuation groups.
    ''' </summary>
    Public Sub Appendix(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Include supplemental materials in appendices. Appendices might include brief information that is easily printed, a discussion of any complicated tools used, and any article lists that were not previously mentioned but bear source data for the paper."
        docComments.Add(selRange, commentText)
    End Sub

    ''' <summary>
    ''' Punctuation feedback. The strings contain typographic quote and prime characters that are
    ''' inserted into Word as they are, so the source file's encoding must keep them intact.
    ''' </summary>
    Public Sub PunctPeriods(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Periods ( . ) are most frequently used to end declarative sentences. They are also used in many abbreviations (e.g., Ph.D., Dr., Mrs.) and when noting initials in a name, such as D. B. Cooper."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub PunctCommas(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "When presenting lists of three or more items, be sure to separate each item with a comma (e.g., milk, bread, and butter). Commas may also be used to assist the reader in making sense of long passages or compound sentences by indicating opportunities for brief pauses."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub PunctExclmationMark(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use an exclamation point ( ! ) to convey emphasis of a particular point or an outburst/outcry in dialogue, but use it sparingly to avoid undermining the strength of your text. This mark should appear within quotes, brackets, and parentheses only when it is part of the original text."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub PunctColons(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Add a colon ( : ) after a key phrase/clause in order to add subsequent text that emphasizes or elaborates upon the meaning of the key phrase/clause."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub PunctSemicolons(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "A semicolon ( ; ) should be used to separate independent clauses within a sentence."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub PunctSingleQuote(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        ' The mark shown inside the text is a typographic single quote character, inserted
        ' unchanged into the comment.
        Dim commentText As Object = "Single quotation marks ( ‘ ) can be used within double quotation marks to denote text that was originally contained within double quotes in the original passage or source material."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub PunctDoubleQuote(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Double quotation marks ( ″ ) are used at the beginning and ending of a (non-block) direct quotation. They can also be used to convey the ironic or slang nature of a word or phrase or to identify article or chapter titles within text."
        docComments.Add(selRange, commentText)
    End Sub

    Public Sub PunctApostrophe(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        Dim selRange As Word.Range = applicationObject.Selection.Range
        ' This is the longest fixed text; Comments.Add accepts it as a single string, so no
        ' splitting is needed.
        Dim commentText As Object = "An apostrophe ( ‘ ) can be used to indicate the possessive form of nouns and to indicate the omission of letters in a contraction. To make a singular noun possessive, add an apostrophe followed by an S (e.g., the cat’s toy). To make a plural noun possessive, add an S followed by an apostrophe (e.g., the teachers’ salaries). An apostrophe is never used to make a singular word plural. An apostrophe can also be used to create contractions (e.g., can’t, won’t, shouldn’t)."
        docComments.Add(selRange, commentText)
    End Sub

End Class
