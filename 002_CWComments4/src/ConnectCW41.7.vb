' Attaches fixed writing-feedback notes to a Word document. Each public routine is a ribbon button
' callback: it reads the current selection from the class's applicationObject, takes that
' selection's Comments collection and Range, and adds one comment whose text is a hard-coded
' sentence. No routine reads or changes any field of its own, so they can run in any order and any
' number of times, and each click simply adds another comment. The #Region blocks group the
' routines into feedback categories (modifiers, topic and concluding sentences, paragraph content,
' unity and development), but they only organize the source and have no effect at run time. The
' imports include an alias, so Word object-model types can be written as Word.Comments and
' Word.Range.
Imports System.IO
Imports Microsoft.Office.Core
Imports Microsoft.Win32
Imports Extensibility
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop.Word
Imports Word = Microsoft.Office.Interop.Word
Imports CustomComments

Partial Public Class ConnectCW41
    Implements IDTExtensibility2, IRibbonExtensibility, CustomComments.IComments

#Region "TABS"

#Region "MODIFIERS"
    ''' <summary>
    ''' Each callback takes the single IRibbonControl argument that Office passes to a ribbon
    ''' button's onAction handler. The ribbon finds a callback by its exact name, so the name, the
    ''' Public access and the signature must stay as they are.
    ''' </summary>
    Public Sub ModifierMisplacedModiferpresentparticiple(ByVal control As IRibbonControl)
        ' Both the comments collection and the range are read from the live selection at the
        ' moment of the click, so the note lands on whatever the user has highlighted in the
        ' active window, not on an earlier position.
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        ' The range runs from the selection's Start to its End; for example, highlighting
        ' characters 120 through 145 anchors the comment to those 25 characters, while a selection
        ' across two paragraphs anchors one comment over both.
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        ' The note is a literal with no placeholders, so every comment from this button reads
        ' identically. Editing the literal affects only comments added afterwards, because text
        ' already added is stored in each document.
        mytext = "It is uncertain what this present participle phrase is intended to describe (or modify). Rewrite the sentence so that your intended meaning is more clear."

        ' Add creates a new comment each time and does not look for an existing one, so two clicks
        ' on the same text give two identical comments. The returned Comment is not kept, and
        ' nothing here sets its author or formatting. No Try block surrounds these calls, so any
        ' exception Word raises from Selection or Add leaves the callback unhandled.
        comm.Add(rng, mytext)
    End Sub

    ''' <summary>
    ''' Same selection-anchored pattern as the present-participle button; only the feedback sentence
    ''' differs, naming a past participle phrase.
    ''' </summary>
    Public Sub ModifierMisplacedModiferpastparticiple(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "It is uncertain what this past participle phrase is intended to describe (or modify). Rewrite the sentence so that your intended meaning is more clear."

        comm.Add(rng, mytext)

    End Sub

    ''' <summary>
    ''' The three misplaced-modifier texts share one structure apart from the grammatical unit
    ''' named, so a wording change to one usually needs matching edits in the other two to keep them
    ''' parallel.
    ''' </summary>
    Public Sub ModifierMisplacedModiferdependentclause(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "It is uncertain what this dependent clause is intended to describe (or modify). Rewrite the sentence so that your intended meaning is more clear."

        comm.Add(rng, mytext)

    End Sub

    ''' <summary>
    ''' Unlike the three misplaced-modifier buttons, this note names the problem (dangling modifier)
    ''' inside the comment itself.
    ''' </summary>
    Public Sub ModifierDanglingModifier(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "This modifying phrase (i.e., dangling modifier) is not clearly connected with the rest of the sentence. Rewrite so that your intended meaning is more clear."

        comm.Add(rng, mytext)

    End Sub
#End Region
#Region "PARAGRAPH STRUCTURE_TOPIC"
    ''' <summary>
    ''' Highlighting the topic sentence first puts the note on that sentence. With nothing
    ''' highlighted, Start equals End (say both 300) and the range passed to Add is empty, since no
    ''' code here widens it to a word or sentence.
    ''' </summary>
    Public Sub ParagraphTopicSentenceIntroduce(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The topic sentence should introduce the topic of the paragraph."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The note states a requirement rather than pointing at a specific word, so it reads the same
    ''' whether it is anchored to the whole sentence or to an insertion point.
    ''' </summary>
    Public Sub ParagraphTopicSentenceNeedControllingIdea(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The topic sentence should have a controlling idea. "

        comm.Add(rng, mytext)


    End Sub
    ''' <summary>
    ''' The note speaks of the whole paragraph, yet the code accepts whatever range the selection
    ''' gives, from one character to several paragraphs.
    ''' </summary>
    Public Sub MissingOrganizingSentence(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "This paragraph is missing an introductory/organizing sentence or two."

        comm.Add(rng, mytext)

    End Sub

    ''' <summary>
    ''' The parentheses, commas and periods sit inside the string; VB ends a string only at an
    ''' unpaired double quote, so none of this punctuation needs escaping.
    ''' </summary>
    Public Sub SentenceOrder(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Sentences in a paragraph should be ordered systematically (e.g., compare and contrast, chronological, simple to complex, less important to more important, etc.)."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Pairs with the ordering note above: that one asks for a systematic order, this one asks the
    ''' writer to signal it with transitions, and both can be added to the same range.
    ''' </summary>
    Public Sub CommunicateOrder(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Inform the reader of sentence organization with the use of transitional words (e.g., first or more important)."

        comm.Add(rng, mytext)

    End Sub

    ''' <summary>
    ''' Like every routine here, this reads applicationObject afresh instead of keeping the
    ''' selection in a field, so it follows the active window if the user switches documents between
    ''' clicks.
    ''' </summary>
    Public Sub ParagraphTopicSentenceMostGeneral(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The topic sentence should be the most general sentence in the paragraph."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Shares the controlling-idea theme with the NeedControllingIdea, Narrow, Expand and Broaden
    ''' buttons. Each is a separate callback, so a new variant needs its own routine and its own
    ''' ribbon entry.
    ''' </summary>
    Public Sub ParagraphTopicSentenceProvideParagraphTheme(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The controlling idea in the topic sentence should inform the user of the theme of the paragraph."

        comm.Add(rng, mytext)

    End Sub

    ''' <summary>
    ''' Two sentences go into one comment through a single Add call; splitting them into two calls
    ''' would produce two separate comments on the same range.
    ''' </summary>
    Public Sub RelateTopicSentence(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Each paragraph should address only one idea. The topic sentence and all other sentences within the paragraph should relate and address the same idea."

        comm.Add(rng, mytext)

    End Sub

    ''' <summary>
    ''' This reports an absence, so there may be no text to highlight; the selection's range is
    ''' still passed unchanged, even when it is only an insertion point.
    ''' </summary>
    Public Sub ParagraphTopicSentenceNeedOne(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The paragraph is missing a topic sentence."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Short notes like this follow the same three steps: get the comments collection, get the
    ''' range, add the literal.
    ''' </summary>
    Public Sub ParagraphTopicSentenceIncomplete(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The topic sentence is incomplete."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The collection and the range both come from the same Selection object, so the note cannot be
    ''' placed anywhere except where the user currently is.
    ''' </summary>
    Public Sub ParagraphTopicSentenceClarify(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The topic sentence is unclear."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' This gives the opposite advice to Broaden below. Nothing stops both from being added to the
    ''' same sentence, because the routines never inspect existing comments.
    ''' </summary>
    Public Sub ParagraphTopicSentenceNarrow(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Your controlling idea needs to be more specific."

        comm.Add(rng, mytext)

    End Sub

    ''' <summary>
    ''' Source order has no effect on ribbon order or behaviour, so this can sit between Narrow and
    ''' Broaden without linking to either.
    ''' </summary>
    Public Sub ParagraphTopicSentenceExpand(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Expand on the controlling idea in the topic sentence."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Counterpart to Narrow; both speak to the scope of the controlling idea.
    ''' </summary>
    Public Sub ParagraphTopicSentenceBroaden(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Your controlling idea is too specific."

        comm.Add(rng, mytext)

    End Sub

#End Region
#Region "PARAGRAPH STRUCTURE_CONCLUDING SENTENCE"
    ''' <summary>
    ''' Concluding-sentence feedback starts here, using the same selection-anchored Add as the topic
    ''' notes.
    ''' </summary>
    Public Sub ParagraphConcludingSentenceNeedOne(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "You need a concluding sentence here."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' One of several concluding strategies; the prediction and path-forward buttons offer the
    ''' alternatives, and a reviewer can add more than one to the same spot.
    ''' </summary>
    Public Sub ParagraphConcludingSentenceFinalObservation(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Conclude with an interesting final observation here."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The literal mentions an outcome supported by the paragraph but is inserted as written, with
    ''' no reference to the selected text.
    ''' </summary>
    Public Sub ParagraphConcludingSentencePrediction(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Conclude by suggesting an outcome that is supported by your paragraph."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The length of the literal does not change how Add behaves; short and long notes take the
    ''' same path.
    ''' </summary>
    Public Sub ParagraphConcludingSentencePathForward(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Conclude by suggesting a path forward."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The note concerns the link to what follows, so anchoring it to the paragraph's last sentence
    ''' fits the wording.
    ''' </summary>
    Public Sub ParagraphConcludingSentenceFlow(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "This last sentence should logically lead the reader to the next paragraph or section."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Whatever text is highlighted when the button is pressed becomes the comment's scope.
    ''' </summary>
    Public Sub ParagraphConcludingSentenceRestate(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The concluding sentence should restate the main idea of the paragraph"

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Being a Sub, this returns nothing to Office; its only effect is the added comment.
    ''' </summary>
    Public Sub ParagraphConcludingSentenceInterpretation(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The concluding sentence should summarize the significance of your interpretation."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The apostrophe in paper's is an ordinary character in a VB string; only a double quote would
    ''' need doubling.
    ''' </summary>
    Public Sub ParagraphConcludingNothinNew(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "New information. A conclusion should not present data that is not introduced and discussed in the paper's introduction and body."

        comm.Add(rng, mytext)

    End Sub
#End Region
#Region "PARAGRAPH CONTENT"
    ''' <summary>
    ''' Paragraph-break feedback starts here. The routine only adds a comment and never inserts or
    ''' removes a paragraph mark itself.
    ''' </summary>
    Public Sub NewParagraph(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "This sentence should be a new paragraph."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Mirror of NewParagraph: it recommends merging, but the document text is left untouched,
    ''' since the only write is Comments.Add.
    ''' </summary>
    Public Sub NoNewParagraph(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "This sentence should not begin a new paragraph. Combine and integrate this into the previous paragraph to make the organization clearer and more logical."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' No paragraph length is measured; the note is added regardless of how long the selected
    ''' paragraph really is.
    ''' </summary>
    Public Sub ParagraphTooLong(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "In most writing, excessively long paragraphs should be avoided."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The four-sentence threshold exists only in the wording. No sentence count is taken from the
    ''' range, so the comment appears even on a longer paragraph if this button is clicked.
    ''' </summary>
    Public Sub ParagraphTooShort(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Avoid short paragraphs (i.e., less than four sentences). Reserve the use of short paragraphs for introductions, conclusions, and lists."

        comm.Add(rng, mytext)

    End Sub
#End Region
#Region "PARAGRAPH UNITY"
    ''' <summary>
    ''' Unity feedback starts here. The typographic apostrophe in the literal is stored in a UTF-16
    ''' VB string, so it reaches Word intact as long as the source file keeps its encoding.
    ''' </summary>
    Public Sub OffFocus(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "This part of the paper isn’t clearly related to your stated topic. Revise or remove this section to increase the clarity and strength of the text."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Paired with StateLater; both describe placement within the paper, and neither moves any
    ''' text.
    ''' </summary>
    Public Sub StateEarlier(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "This should be introduced earlier in the paper."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The comment sits at the current selection, not at the later place the note suggests.
    ''' </summary>
    Public Sub StateLater(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "This should be introduced later in the paper."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Best anchored over both ideas at once; a selection from position 500 to 640 gives one
    ''' comment covering all 140 characters.
    ''' </summary>
    Public Sub ConnectionUnclear(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The connection between these ideas is unclear."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Two remedies are offered in one note, and Word shows them as a single comment because one
    ''' Add call creates one comment.
    ''' </summary>
    Public Sub AbruptChange(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Abrupt change of focus or topic. Need to start a new paragraph or insert transitional word, phrase or clause."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The note judges a whole paragraph against the previous one, yet the anchor is only the
    ''' selected range, which may be a single character.
    ''' </summary>
    Public Sub Sequencing(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "This paragraph does not logically follow from the previous one."

        comm.Add(rng, mytext)

    End Sub
#End Region
#Region "PARAGRAPH DEVELOPMENT"
    ''' <summary>
    ''' Development feedback starts here. The note claims repetition, but no search of earlier text
    ''' is done.
    ''' </summary>
    Public Sub NotReallyNew(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "This information is presented here as if it were new, which it is not (it was mentioned previously)."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The selected words are never read, only their range, so the same comment appears whatever
    ''' text is highlighted.
    ''' </summary>
    Public Sub MoreDetail(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Add additional detail to more fully explain or support this line of thought."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Three sentences form one long literal; to wrap it in the editor, join pieces with &amp; or a
    ''' line continuation rather than breaking the string.
    ''' </summary>
    Public Sub EaseIntoDifficult(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Allow the reader to ease into new information and tough subject matter within the paper. Start the paragraph with familiar information and then slowly introduce the detail and unfamiliar information. Always assume the reader is not as familiar with the subject as the writer."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The ribbon reaches this callback by its exact name, so renaming it requires the same change
    ''' in the ribbon markup.
    ''' </summary>
    Public Sub InrodcutoryParagraph(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "This section needs an introductory paragraph to help guide the reader. Introduce the key terms of this section to the reader."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Chronological-order advice; the spatial and importance buttons that follow each add their
    ''' own comment.
    ''' </summary>
    Public Sub OrganizeTime(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Organize your ideas in paragraph chronologically (i.e., in the order that they occurred)."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The example in the text (lowest to highest) is part of the literal and is not derived from
    ''' the selection.
    ''' </summary>
    Public Sub Organizespatially(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Organize your ideas in this paragraph spatially (e.g., lowest to highest)."

        comm.Add(rng, mytext)

    End Sub

    ''' <summary>
    ''' Third of the organize-by buttons; all three follow the same sequence and differ only in the
    ''' string.
    ''' </summary>
    Public Sub OrganizeImportance(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Organize your ideas in order of importance (e.g., most important to least important)."

        comm.Add(rng, mytext)

    End Sub

    ''' <summary>
    ''' Only text is added; no citation or reference field is inserted.
    ''' </summary>
    Public Sub SupportMainPoints(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Every main point should have direct support from the literature."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Sits beside BetterSupport; one asks for more support, the other for stronger support, and
    ''' both may be attached to the same paragraph.
    ''' </summary>
    Public Sub MoreSupport(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The paragraph needs more support for your point."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Repeated clicks stack identical comments on the range, because Add creates a new comment
    ''' every time.
    ''' </summary>
    Public Sub BetterSupport(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "There are better supports for your argument. "

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Usable on any selection; if the whole document is selected, the range and the comment span
    ''' all of it.
    ''' </summary>
    Public Sub Revise(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "This section should be revised further."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Illustration-paragraph notes begin here; they sit in the development region and behave
    ''' exactly like the others.
    ''' </summary>
    Public Sub ParagraphTypeIllustrationTopicSentence(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The topic sentence of an illustration paragraph either makes a statement or introduces the illustration(s)."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' This asks for a series of examples, while IllustrationNeed below asks for a single one.
    ''' </summary>
    Public Sub ParagraphTypeIllustrationSeries(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "You should use a series of examples to support your topic."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Often used where an example is absent; with nothing highlighted, the range passed in is just
    ''' the insertion point.
    ''' </summary>
    Public Sub ParagraphTypeIllustrationNeed(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "You should use an example here to illustrate your point."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Highlighting the existing example before clicking scopes the comment to it.
    ''' </summary>
    Public Sub ParagraphTypeIllustrationExtendedExample(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Extend this example to help illustrate your point."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The three orderings named here match the OrganizeTime, Organizespatially and
    ''' OrganizeImportance buttons, but no code links them.
    ''' </summary>
    Public Sub ParagraphTypeIllustrationLogicalOrder(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Arrange your examples in logical order (i.e., time, importance, or space)."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Narrative-paragraph notes start here, beginning with the opening topic sentence of a story.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeTopicSentence(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "The topic sentence of the first paragraph of a story should introduce that story."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' First-person and third-person notes are separate buttons; the pronouns actually used in the
    ''' range are never checked.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeFirstPerson(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Use first person (I or we) when telling an autobiographical story."

        comm.Add(rng, mytext)

    End Sub
    Public Sub ParagraphTypeNarrativeThirdPerson(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Use third person (he, she, it or they) when you are telling a story that does not pertain to your own experience."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The periods in i.e. and the parentheses are ordinary characters within the literal.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeChronological(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "A narrative paragraph should be arranged chronologically within context (i.e. the order the events occurred)."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' VB treats a backslash in a string as a plain character, not an escape, so the literal
    ''' reaches Word exactly as typed.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeInteresting(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "A narrative paragraph should be meaningful and\or interesting to the reader."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The word Generally marks this as advice, and the code attaches it unconditionally.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeStayFocused(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Generally, keep a single episode in one geographical location, with a consistent participant, or set of participants."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' The note explains the historical present within its own text, so the comment makes sense to
    ''' a writer who does not know the term.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeDramatic(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Use effective grammatical ways to signal a story climax or rising tension, such as the historical present (i.e., using present tense in a historical event) and shorter clauses."
        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Paired with the Dramatic note in advising verb choice for the plot line.
    ''' </summary>
    Public Sub ParagraphTypeNarrativePointinTime(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Use short-duration punctiliar (point-in-time) verbs in the main clauses that record the primary plot line."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Lists six questions; the Who, What and When buttons that follow each raise one of them as a
    ''' separate comment.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeComponents(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "A narrative paragraph should answer most of the following: who, what, when, where, why, and how?"

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Phrased as a question to the writer; Word displays the literal verbatim in the comment.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeWho(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Who is this about?"

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Asks for more detail instead of posing a question, unlike Who and When.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeWhat(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "Add more detail about what happened."

        comm.Add(rng, mytext)

    End Sub
    ''' <summary>
    ''' Like Who, this is a question, added with the same single Add call on the current selection's
    ''' range.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeWhen(ByVal control As IRibbonControl)
        Dim comm As Word.Comments = applicationObject.Selection.Comments
        Dim rng As Word.Range = applicationObject.Selection.Range
        Dim mytext As String
        mytext = "When did this take place?"

        comm.Add(rng, mytext)

    End Sub
#End Region
#End Region
End Class
