Imports System.Runtime.InteropServices
Imports Extensibility
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports System.Resources
Imports System.Reflection
Imports Microsoft.Win32
Imports CustomComments

Partial Public Class ConnectCW41
    Implements IDTExtensibility2
    Implements IRibbonExtensibility
    Implements IComments

#Region "displayComments"

#Region "comment helper methods"
    ''' <summary>
    ''' Word binds ribbon buttons to these handlers by name. Renaming a handler, or changing its
    ''' single IRibbonControl parameter, detaches the button that calls it. The control argument
    ''' is never read: each handler posts one fixed text, whichever control invoked it, so every
    ''' piece of feedback needs its own handler.
    ''' </summary>
    Public Sub VarySentence(ByVal control As IRibbonControl)
        ' myComment is declared as Object because Comments.Add in the Word interop takes its
        ' text as a by-reference Object argument. The same three locals are declared fresh in
        ' every handler, so no state carries over from one click to the next.
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        ' The collection comes from the selection, but the anchor is the range passed to Add.
        ' The new comment therefore sits on the text selected at the moment of the click.
        cmts = applicationObject.Selection.Comments

        ' Selection.Range covers exactly the selected text. When the selection is only an
        ' insertion point, the range is collapsed, with Start equal to End, and that collapsed
        ' range is what Add receives.
        myWRange = applicationObject.Selection.Range
        ' The text is a single literal with no placeholders, so nothing from the selected words is
        ' inserted into the comment. The same wording appears whatever the user selected.
        myComment = "Using the same sentence structure over and over throughout a paper makes it a chore to read and can weaken the effectiveness of the text."
        ' Nothing checks for an existing comment with the same text. Each click adds another
        ' comment, even when the same range already carries identical feedback.
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' VaryVocabulary follows VarySentence step for step. Only the posted text differs: it names
    ''' repeated words, where VarySentence names repeated sentence structure.
    ''' </summary>
    Public Sub VaryVocabulary(ByVal control As IRibbonControl)
        ' These locals start as Nothing and are each assigned once before their single use. The
        ' only order that matters among the next three statements is that Add comes last, after
        ' both the collection and the range are in hand.
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        ' Nothing in this handler catches exceptions. Any error raised while reading the
        ' selection, or by Add, propagates out of the handler and no comment is posted.
        cmts = applicationObject.Selection.Comments

        ' Comments and Range are both read from the live selection, with nothing running between
        ' them, so they describe the same selection. The Range read here is what fixes where the
        ' comment is anchored.
        myWRange = applicationObject.Selection.Range
        ' One literal carries two sentences: the diagnosis first, then the remedy ("Use a wider
        ' variety of words"). Several handlers below repeat this diagnosis-then-remedy shape.
        myComment = "Frequent repetition of similar words weakens prose and discourages people from reading to the end of an essay. Use a wider variety of words to effectively convey intent and increase the readability of the text."
        ' Add returns the new Comment object, but the result is dropped here. No property of the
        ' new comment is set afterwards.
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' VaryUseAdverb and VaryPrepositionalPhrase both open with the same phrase, "Vary sentence
    ''' structure.", followed by a specific remedy. They read as one family in the document's
    ''' comment pane.
    ''' </summary>
    Public Sub VaryUseAdverb(ByVal control As IRibbonControl)
        ' Keeping these declarations local means two clicks on different buttons never share or
        ' overwrite each other's range or text.
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        ' The collection is fetched only to reach its Add method. It is never searched or
        ' filtered, so comments already on the selection do not change what this handler does.
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' The example adverb sits inside parentheses before the closing period, "(e.g.,
        ' Eventually).", so the parenthetical belongs to the second sentence.
        myComment = "Vary sentence structure. Begin this sentence with an adverb and set it off with a comma (e.g., Eventually)."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' VaryPrepositionalPhrase keeps VaryUseAdverb's opening "Vary sentence structure." and changes
    ''' only the remedy, naming a prepositional phrase where VaryUseAdverb names an adverb.
    ''' </summary>
    Public Sub VaryPrepositionalPhrase(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        ' Whatever is selected when the button is pressed becomes the commented text, as in every
        ' handler in this region.
        myWRange = applicationObject.Selection.Range
        ' The example ends with an ellipsis character rather than three periods. The source
        ' file must be saved in an encoding that keeps that character, or the comment shows a
        ' substitute glyph.
        myComment = "Vary sentence structure. Begin this sentence with an prepositional phrase and set it off with a comma (e.g., In the last year, …)."
        ' Add is given the string assigned above, ellipsis character included, and nothing trims
        ' or rewrites it first.
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' VarySentenceLength posts a three-word text with no example and no remedy. It is the shortest
    ''' feedback in this region.
    ''' </summary>
    Public Sub VarySentenceLength(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' With no example in the text, the anchored range is the only pointer to which sentences
        ' the feedback concerns.
        myComment = "Vary sentence length."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' ConfusingLongSentence and ConfusingSubject each build their text from two pieces joined with
    ''' &amp;. In both, the first piece ends in a space.
    ''' </summary>
    Public Sub ConfusingLongSentence(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' Long texts are joined with & across continued lines, and the pieces are concatenated
        ' with no separator. Each joint needs a space on one side: here the first piece ends
        ' with a space, while InterruptingThought puts the space at the start of its third
        ' piece.
        myComment = "Make sure when writing that the sentence is not so long and wordy that the main point is lost. " &
                    "Complex sentences often strengthen a paper, but only when they convey the point clearly."
        ' The & operator joins the constant pieces into one String before Add runs, so Add sees a
        ' single text: "...main point is lost. Complex sentences often strengthen...", with one
        ' space at the joint.
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' ConfusingSubject diagnoses an unclear link between subject and verb, then suggests
    ''' reorganizing the sentence.
    ''' </summary>
    Public Sub ConfusingSubject(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' Joint trace: "clearly connected to the verb. " & "It may help..." gives "...to the verb.
        ' It may help...". The single space between the sentences comes from the end of the first
        ' piece.
        myComment = "The subject of your sentence should be easy to understand and clearly connected to the verb. " &
                    "It may help to reorganize the sentence in such a way that relationship between the subjects and verbs is clear."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' InterruptingThought splits one text into three pieces, and its joints carry their spaces on
    ''' different sides. An edit to either joint must leave exactly one space there.
    ''' </summary>
    Public Sub InterruptingThought(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' Trace: "...separates the subject and the verb " & "it can be hard...of the sentence." &
        ' " Try rearranging..." gives "...the verb it can be hard...sentence. Try rearranging...".
        ' The first space comes from the end of piece one, the second from the start of piece
        ' three.
        myComment = "When a sentence contains an interrupting thought that separates the subject and the verb " &
                    "it can be hard for the reader to grasp the main point of the sentence." &
                    " Try rearranging the sentence so the interrupting thought is at the beginning or end of the sentence."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' MissingStrongVerbs builds its text from four pieces. Each of the first three ends in a
    ''' space, so each joint gets one separator.
    ''' </summary>
    Public Sub MissingStrongVerbs(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' The last joint falls mid-sentence: "...in the simple past tense and " & "past participle
        ' forms..." gives "...simple past tense and past participle forms (e.g., sing-sang-sung or
        ' arise-arose-arisen)." Moving that break needs the space moved with it.
        myComment = "When a sentence is worded in such a way that the verbs are weak it makes the sentence weak. " &
                    "To strengthen the sentence, erase weak verbs and use the nouns in the sentence to create new strong verbs. " &
                    "Strong verbs are common verbs that change their stem spelling (i.e. do not end in -ed) in the simple past tense and " &
                    "past participle forms (e.g., sing-sang-sung or arise-arose-arisen)."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' Evidence posts one sentence and no remedy example. It points at a missing discussion or
    ''' citation behind the selected assertion.
    ''' </summary>
    Public Sub Evidence(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "You have yet to discuss the evidence or cite any works that support this assertion."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' Parallel gives two sample lists, one of nouns and one of -ing verbs, each showing items that
    ''' share one grammatical form.
    ''' </summary>
    Public Sub Parallel(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' Quotations inside these texts use single quotes. A double quote inside a Visual
        ' Basic string literal would have to be written as two double quotes.
        myComment = "Use parallel grammatical structure in this list, such that each item is a verb or a noun or a phrase, e.g., 'eggs, bacon and toast' or 'jumping, riding and sitting.'"
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' Combine asks for sentences to be merged without naming a joining word. The coordinatingconj
    ''' handlers below each name one.
    ''' </summary>
    Public Sub Combine(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' The comment anchors on whatever is selected. Selecting both sentences before the click
        ' places both under the comment; selecting one marks only that one.
        myComment = "It would be more effective to combine these sentences. Combine and rewrite."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' One handler exists per coordinating conjunction, plus one for the semicolon. Adding a
    ''' conjunction means adding both a new handler and a new ribbon control that names it.
    ''' </summary>
    Public Sub coordinatingconjsemicolon(ByVal control As IRibbonControl)

        ' The blank line after the declaration has no effect. The body is the same three steps as
        ' every other handler.
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' The semicolon is quoted with the sentence's period inside the quotes, ';.'. The 'and.'
        ' and 'but.' texts use the same quote-then-period form.
        myComment = "Combine these two ideas into a single sentence using ';.' "
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' coordinatingconjand and coordinatingconjbut post a single sentence. The for, nor, or, so and
    ''' yet handlers add two more sentences explaining the conjunction.
    ''' </summary>
    Public Sub coordinatingconjand(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' This text opens with "Join" and coordinatingconjbut opens with "Contrast", where the
        ' other conjunction handlers open with "Combine". Each opening verb matches what its
        ' conjunction does.
        myComment = "Join these two ideas by combining them into a single sentence using 'and.' "
        cmts.Add(myWRange, myComment)
    End Sub

    Public Sub coordinatingconjbut(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Contrast these two ideas by combining them into a single sentence using 'but.' "
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' coordinatingconjfor is the first of the five three-sentence conjunction handlers.
    ''' </summary>
    Public Sub coordinatingconjfor(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' The second and third sentences follow one pattern across the for, nor, or, so and
        ' yet handlers. Only the conjunction and its final explanatory sentence differ, so
        ' keep the shared wording aligned when changing one.
        myComment = "Combine these two ideas into a single sentence using 'for.' " &
                    "This will strengthen the relationship between the two ideas. " &
                    "The conjunction 'for' is used when one idea gives the reason for the other idea."
        ' Trace: "...using 'for.' " & "This will strengthen...two ideas. " & "The conjunction
        ' 'for' is used..." gives three sentences separated by single spaces. The spaces come from
        ' the ends of the first two pieces.
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' coordinatingconjnor differs from coordinatingconjfor only in the quoted conjunction, which
    ''' appears twice, and in its closing explanation.
    ''' </summary>
    Public Sub coordinatingconjnor(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Combine these two ideas into a single sentence using 'nor.' " &
                    "This will strengthen the relationship between the two ideas. " &
                    "The conjunction 'nor' is used to indicate a negative idea."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' In coordinatingconjor the middle piece is identical to the nor and for texts. Only the two
    ''' quoted conjunctions and the final clause about offering a choice differ.
    ''' </summary>
    Public Sub coordinatingconjor(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Combine these two ideas into a single sentence using 'or.' " &
                    "This will strengthen the relationship between the two ideas. " &
                    "The conjunction 'or' is used to provide a choice or offer an alternative."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' coordinatingconjso keeps the shared frame, and its closing sentence describes a causal
    ''' relationship.
    ''' </summary>
    Public Sub coordinatingconjso(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Combine these two ideas into a single sentence using 'so.' " &
                    "This will strengthen the relationship between the two ideas. " &
                    "The conjunction 'so' is used to show a causal relationship between two ideas."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' coordinatingconjyet closes the conjunction group. Its final sentence speaks of introducing a
    ''' surprising idea.
    ''' </summary>
    Public Sub coordinatingconjyet(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Combine these two ideas into a single sentence using 'yet.' " &
                    "This will strengthen the relationship between the two ideas. " &
                    "The conjunction 'yet' is used to introduce a surprising idea."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' ComplexRelativePronouns is about relative pronouns rather than subordinating conjunctions.
    ''' It does not use the opening shared by the complex handlers further down.
    ''' </summary>
    Public Sub ComplexRelativePronouns(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' Trace: "...complex sentences. " & "Use 'who, whom, ...'" gives "...complex sentences.
        ' Use 'who, whom,...'". All seven pronouns sit inside one single-quoted span.
        myComment = "Relative pronouns that introduce dependent clauses can be used to create complex sentences. " &
        "Use 'who, whom, whoever, whomever, that, which, or whose' to provide additional information about a person.)"
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' ComplexSubject posts one sentence about placing the subject after the subordinator. It
    ''' shares no prefix with its neighbours.
    ''' </summary>
    Public Sub ComplexSubject(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "In a complex sentence it is common to put the subject of the sentence after the subordinator."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' complexSubordinatingConjunction is the general form of the complex-sentence group. The five
    ''' that follow each replace its final instruction with one category of conjunction and its
    ''' examples.
    ''' </summary>
    Public Sub complexSubordinatingConjunction(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' The opening two sentences are repeated word for word in complexResult,
        ' complexDependency, complexContrast, complexConclusion and complexTime. Edit all six
        ' together so the complex-sentence feedback reads the same whichever button is used.
        myComment = "A complex sentence has a complete (i.e., can stand alone (subject, verb, " &
                    "and complete idea)) independent clause and an incomplete (i.e., subject and verb only) " &
                    "dependent clause connected by a subordinating conjunction. Use a subordinating conjunction " &
                    "to create a complex sentence here."
        ' First-joint trace: "(subject, verb, " & "and complete idea)) independent clause" gives
        ' "(subject, verb, and complete idea)) independent clause". The two closing parentheses
        ' end the nested parenthetical that begins "(i.e., can stand alone".
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' complexResult names conjunctions that express a result. Its examples sit in single quotes
    ''' inside the parentheses, before the closing phrase "to create a complex sentence here."
    ''' </summary>
    Public Sub complexResult(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "A complex sentence has a complete (i.e., can stand alone (subject, verb, " &
                    "and complete idea)) independent clause and an incomplete (i.e., subject and verb only) " &
                    "dependent clause. Use a subordinating conjunction that suggests enabling a result (e.g., " &
                    "'as, because, since, so that') to create a complex sentence here."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' complexDependency names conjunctions of condition, with five quoted examples ending in
    ''' "etc.".
    ''' </summary>
    Public Sub complexDependency(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' Third-joint trace: "...suggests dependency of conditions " & "(e.g., 'as long as,..."
        ' gives "...of conditions (e.g., 'as long as,...". The space before the parenthesis comes
        ' from the third piece.
        myComment = "A complex sentence has a complete (i.e., can stand alone (subject, verb, " &
                    "and complete idea)) independent clause and an incomplete (i.e., subject and verb only) " &
                    "dependent clause. Use a subordinating conjunction that suggests dependency of conditions " &
                    "(e.g., 'as long as, even if, if, so that, unless, etc.') to create a complex sentence here."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' complexContrast names conjunctions of contrast. Its example list crosses the joint,
    ''' "'although, " &amp; "though, even though...".
    ''' </summary>
    Public Sub complexContrast(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "A complex sentence has a complete (i.e., can stand alone (subject, verb, " &
                    "and complete idea)) independent clause and an incomplete (i.e., subject and verb only) " &
                    "dependent clause. Use a subordinating conjunction that suggests contrast (e.g., 'although, " &
                    "though, even though, where as, etc.,') to create a complex sentence here."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' complexConclusion names conjunctions of conclusion. Its example list is the shortest in the
    ''' group.
    ''' </summary>
    Public Sub complexConclusion(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "A complex sentence has a complete (i.e., can stand alone (subject, verb, " &
                    "and complete idea)) independent clause and an incomplete (i.e., subject and verb only) " &
                    "dependent clause. Use a subordinating conjunction that suggests conclusion (e.g., " &
                    "'finally or eventually) to create a complex sentence here."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' complexTime names conjunctions of timing and lists seven examples before "etc.".
    ''' </summary>
    Public Sub complexTime(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' The second and third pieces match complexContrast and complexConclusion word for word.
        ' Only the fourth piece, with the category and examples, is specific to timing.
        myComment = "A complex sentence has a complete (i.e., can stand alone (subject, verb, " &
                    "and complete idea)) independent clause and an incomplete (i.e., subject and verb only) " &
                    "dependent clause. Use a subordinating conjunction that suggests timing (e.g., " &
                    "'after, before, since, until, when, whenever, while, etc.') to create a complex sentence here."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' Runon posts only the bare diagnosis. The three handlers after RunOnTwoSentences repeat
    ''' that same first sentence and add a specific rewrite, so changing the diagnosis wording
    ''' means changing all five.
    ''' </summary>
    Public Sub Runon(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' The text is one sentence with no remedy. Choosing this button instead of one of the
        ' rewrite variants leaves the fix to the writer.
        myComment = "This is a run-on sentence."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' RunOnTwoSentences puts diagnosis and remedy in one literal rather than joining pieces, so it
    ''' has no joint whose spacing must be kept.
    ''' </summary>
    Public Sub RunOnTwoSentences(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "This is a run-on sentence. Break up into two or more sentences."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' RunonAddSubordinator lists nine subordinators, then "etc.", inside parentheses.
    ''' </summary>
    Public Sub RunonAddSubordinator(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' Trace: "...adding a subordinator " & "(e.g., after, ... etc.)." gives "...adding a
        ' subordinator (e.g., after,...etc.).", with the parenthetical closing just before the
        ' final period.
        myComment = "This is a run-on sentence. Rewrite by adding a subordinator " &
                    "(e.g., after, although, as, because, before, since, when, while, whereas, etc.)."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' The seven coordinators listed here are the same seven that each have their own
    ''' coordinatingconj handler above.
    ''' </summary>
    Public Sub RunonAddCoordinator(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "This is a run-on sentence. Rewrite by adding a coordinator " &
                    "(e.g., for, and, nor, but, or, yet, so, etc.)."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' RunonAddSemicolon is the run-on counterpart of coordinatingconjsemicolon. It names the
    ''' semicolon without quoting it.
    ''' </summary>
    Public Sub RunonAddSemicolon(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "This is a run-on sentence. Rewrite by adding a semicolon."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' The fragment handlers split by cause (missing subject, missing verb, dependent clause)
    ''' and by remedy (combine or add/rewrite). Each cause has one handler per remedy, and the
    ''' ribbon pairs them by name.
    ''' </summary>
    Public Sub SentenceFragment(ByVal control As IRibbonControl)
        ' SentenceFragment is the general fragment text. It names both a subject and a verb, for
        ' cases where no single cause is picked.
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "This is a sentence fragment. Rewrite to ensure that the sentence has both a subject and verb and is a complete thought."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' The missing-subject pair shares the first sentence "This sentence is missing a subject.".
    ''' Only the second sentence, the remedy, differs between the pair.
    ''' </summary>
    Public Sub SentenceFragmentMissingSubjectCombine(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "This sentence is missing a subject. Combine with a related sentence."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' SentenceFragmentMissingSubjectAddSubject gives the add-a-subject remedy, the alternative to
    ''' combining with a related sentence.
    ''' </summary>
    Public Sub SentenceFragmentMissingSubjectAddSubject(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "This sentence is missing a subject. Add a subject to make a complete sentence."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' The missing-verb pair mirrors the missing-subject pair, with "verb" in place of "subject" in
    ''' both sentences.
    ''' </summary>
    Public Sub SentenceFragmentMissingVerbCombine(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "This sentence is missing a verb. Combine with a related sentence."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' SentenceFragmentMissingVerbAddVerb gives the add-a-verb remedy for the same diagnosis as the
    ''' Combine variant above.
    ''' </summary>
    Public Sub SentenceFragmentMissingVerbAddVerb(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "This sentence is missing a verb. Add a verb to make a complete sentence."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' The dependent-clause pair opens with "This is not a complete sentence." The words "dependent
    ''' clause" appear only in the handler names, not in the posted text.
    ''' </summary>
    Public Sub SentenceFragmentDependentClauseCombine(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "This is not a complete sentence. Combine with a related sentence."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' SentenceFragmentDependentClauseRewrite asks for a complete idea rather than a merge with a
    ''' neighbouring sentence.
    ''' </summary>
    Public Sub SentenceFragmentDependentClauseRewrite(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "This is not a complete sentence. Rewrite to ensure that it is a complete idea."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' Transition and TransitionWeak give general advice. The handlers that follow all open
    ''' with "Use a transitional expression that communicates" plus a category name, then list
    ''' examples in parentheses.
    ''' </summary>
    Public Sub Transition(ByVal control As IRibbonControl)
        ' Transition lists four example transitions, unquoted, in parentheses.
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Include a transition for greater clarity (e.g. likewise, for example, in contrast, accordingly)."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' TransitionWeak gives no example at all. It only says that the transition is missing or too
    ''' weak.
    ''' </summary>
    Public Sub TransitionWeak(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Your transitional statement is missing or is too weak."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' Each category handler in this group keeps the same sentence frame, so a new category
    ''' should follow it. Its example list goes in parentheses before the final period.
    ''' </summary>
    Public Sub transitionAddition(ByVal control As IRibbonControl)
        ' transitionAddition lists eleven examples without quote marks.
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' Trace: "...communicates addition here " & "(e.g., also,...finally)." gives "...addition
        ' here (e.g., also,...finally).". The space before the parenthesis comes from the first
        ' piece.
        myComment = "Use a transitional expression that communicates addition here " &
                    "(e.g., also, further, furthermore, moreover, in addition, additionally, besides, again, equally important, first, finally)."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' transitionComparsion posts the comparison category, with four examples and "etc." inside
    ''' single quotes.
    ''' </summary>
    Public Sub transitionComparsion(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Use a transitional expression that communicates comparison here " &
                    "(e.g., 'likewise, similarly, in the same way, in a like manner, etc.'). "
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' transitionContrast names both contrast and abrupt change in its category phrase.
    ''' </summary>
    Public Sub transitionContrast(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' The example list crosses both joints, so a piece can end with "notwithstanding, " and
        ' the next begin with "still,". Each comma-plus-space must stay at the end of the earlier
        ' piece.
        myComment = "Use a transitional expression that communicates contrast or abrupt change here " &
                    "(e.g., 'although, yet, however, in contrast, instead, nevertheless, otherwise, notwithstanding, " &
                    "still, otherwise, etc.'). "
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' transitionTime has the longest example list among the transition categories, split over two
    ''' pieces.
    ''' </summary>
    Public Sub transitionTime(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' Joint trace: "...finally, immediately, " & "in the meantime, later,..." continues the
        ' list with one space. The ending "etc.'). " closes the quote, the parenthesis and the
        ' sentence.
        myComment = "Use a transitional expression that communicates time here " &
                    "(e.g., 'after a few days, afterward, at last, at length, before, between, finally, immediately, " &
                    "in the meantime, later, meanwhile, next, soon, then, while, etc.'). "
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' transitionPurpose lists five example phrases, each several words long.
    ''' </summary>
    Public Sub transitionPurpose(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Use a transitional expression that communicates purpose here " &
                    "(e.g., 'all things considered, for this purpose, to this end, with this in mind, with this object, etc.'). "
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' transitionPlace lists spatial expressions, with the list split across two pieces after
    ''' "here, ".
    ''' </summary>
    Public Sub transitionPlace(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Use a transitional expression that communicates place here " &
                    "(e.g., 'adjacent to, below, beneath, beside, between, beyond, farther, here, " &
                    "nearby, nearer, on the opposite side, etc.'). "
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' transitionResult lists causal transitions. The joint "hence, " &amp; "so then" keeps the
    ''' list continuous.
    ''' </summary>
    Public Sub transitionResult(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Use a transitional expression that communicates result here " &
                    "(e.g., 'accordingly, as a result, because, consequently, for this reason, hence, " &
                    "so then, therefore, thereupon, thus, etc.'). "
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' transitionExample lists four example phrases introducing an illustration.
    ''' </summary>
    Public Sub transitionExample(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Use a transitional expression that communicates example here " &
                    "(e.g., 'for example, for instance, an instance of this, this can be seen in, etc.'). "
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' transitionSummary lists closing phrases, split across two pieces after "in essence, ".
    ''' </summary>
    Public Sub transitionSummary(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Use a transitional expression that communicates summary here " &
                    "(e.g., 'as has been noted, finally, in brief, in closing, in conclusion, in essence, " &
                    "in other words, in short, in summary, on the whole, to conclude, to sum up). "
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' transitionEmphasis lists five single-word examples before "etc.".
    ''' </summary>
    Public Sub transitionEmphasis(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Use a transitional expression that communicates emphasis here " &
                    "(e.g., 'basically, essentially, indeed, truly, undeniably, etc.). "
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' The modifier handlers cover adjective placement, adjective order, forming adverbs and
    ''' misplaced modifiers. Each posts one fixed sentence or pair of sentences on the selected
    ''' text and reads nothing else from the document.
    ''' </summary>
    Public Sub ModifierAdjectivebeforethenoun(ByVal control As IRibbonControl)
        ' ModifierAdjectivebeforethenoun and ModifierAdjectiveafteralinkingverb give opposite
        ' placements. The person clicking chooses which one applies to the selected adjective.
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Place the adjective(s) before the noun that it is meant to describe."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' This text ties the placement to the linking verb related to the noun, rather than to the
    ''' noun itself.
    ''' </summary>
    Public Sub ModifierAdjectiveafteralinkingverb(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Place the adjective(s) after the linking verb that is related to the noun."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' ModifierAdjectivesorder states a fixed order of seven categories: number, quality, size or
    ''' shape, age, color, origin and type.
    ''' </summary>
    Public Sub ModifierAdjectivesorder(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "When using two or more adjectives they should be ordered by: number, quality, size or shape, age, color, origin, and type."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' ModifierAdverbly pairs the instruction with a rule of thumb, adding -ly to most adjectives,
    ''' in the second sentence.
    ''' </summary>
    Public Sub ModifierAdverbly(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "Modify this verb with an adverb. Adverbs can be created for most adjectives by simply adding -ly to the end."
        cmts.Add(myWRange, myComment)
    End Sub

    ''' <summary>
    ''' The two misplaced-modifier handlers differ only in naming a word or a prepositional phrase,
    ''' and in "the intended meaning" versus "your intended meaning".
    ''' </summary>
    Public Sub ModifierMisplacedModiferword(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        myComment = "It is uncertain what this word is intended to describe (or modify). Rewrite the sentence so that the intended meaning is more clear."
        cmts.Add(myWRange, myComment)
    End Sub

    Public Sub ModifierMisplacedModiferprepositionalphrase(ByVal control As IRibbonControl)
        Dim myWRange As Word.Range, myComment As Object, cmts As Word.Comments
        cmts = applicationObject.Selection.Comments

        myWRange = applicationObject.Selection.Range
        ' This is the last handler in the region. Like every handler above, it adds exactly one
        ' comment on the current selection per click.
        myComment = "It is uncertain what this prepositional phrase is intended to describe (or modify). Rewrite the sentence so that your intended meaning is more clear."
        cmts.Add(myWRange, myComment)
    End Sub

#End Region

#End Region

End Class
