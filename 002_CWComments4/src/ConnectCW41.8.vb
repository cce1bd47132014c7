#Region "Namespaces"

Imports Microsoft.Office.Core
Imports Extensibility
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports System
Imports CustomComments

#End Region

Partial Public Class ConnectCW41
    Implements Extensibility.IDTExtensibility2
    Implements IRibbonExtensibility
    Implements CustomComments.IComments


#Region "Variables"
#End Region

#Region "Paragraph"


#Region "Narrative"

    ''' <summary>
    ''' The Office ribbon finds each onAction callback by its method name in the ribbon XML. A
    ''' callback must also keep this public signature with a single IRibbonControl parameter.
    ''' Renaming a handler or changing its parameters leaves its button with no callback to call.
    ''' The control argument is never read here, so each handler always adds the same fixed text.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeWhere(ByVal control As IRibbonControl)
        ' The comment is attached to the range of the selection as it stands when the button is
        ' clicked. Nothing checks for an existing comment, so clicking the same button twice on
        ' the same text adds two identical comments.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Where did this happen?")
    End Sub
    ''' <summary>
    ''' The Why handler differs from the Where handler only in its literal. The range, the selection
    ''' and the call are identical, so any change to how comments are attached has to be made in
    ''' every handler in this class.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeWhy(ByVal control As IRibbonControl)
        ' Selection is read twice in this one statement: once for its Comments collection and once
        ' for its Range. Both reads reflect the selection in Word's active window at the moment
        ' the button is clicked, not when the add-in loaded.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Why did this happen?")
    End Sub

    ''' <summary>
    ''' The method name says How, but the text it adds asks about the events behind the passage.
    ''' Searching the comment text for the word How will not lead back to this handler.
    ''' </summary>
    Public Sub ParagraphTypeNarrativeHow(ByVal control As IRibbonControl)
        ' Comments.Add returns the new comment object, but this statement discards it, so nothing
        ' else on the comment is set here. The author and initials come from Word's own user
        ' settings, not from this code.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "What were the events that caused this to take place?")

    End Sub

#End Region

#Region "Descriptive"

    ''' <summary>
    ''' Regions only group the handlers by paragraph type for reading. The ribbon ignores them and
    ''' binds to method names alone, so moving a handler between regions changes nothing for its
    ''' button.
    ''' </summary>
    Public Sub ParagraphTypeDescriptiveTopicSentence(ByVal control As IRibbonControl)
        ' The literal is passed unchanged, so the comment shows exactly the characters between the
        ' quotes. No trimming, formatting or localisation is applied.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The topic sentence of a descriptive paragraph needs to create an overall impression of the subject.")

    End Sub
    ''' <summary>
    ''' Impression, Unclear and the topic-sentence handler all deal with the overall impression, yet
    ''' each is its own callback. Merging their texts still leaves three methods that the ribbon can
    ''' name, and each must stay public with this signature.
    ''' </summary>
    Public Sub ParagraphTypeDescriptiveImpression(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "This passage does not leave an impression on the reader. Be more descriptive.")

    End Sub
    Public Sub ParagraphTypeDescriptiveUnclear(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "It is unclear what overall impression the reader should take away from this passage.")

    End Sub
    ''' <summary>
    ''' Concrete, Vivid, Specific and Senses each add one fixed sentence and share no state. For
    ''' example, clicking Vivid and then Specific on the same selection leaves two separate comments
    ''' anchored to that one range.
    ''' </summary>
    Public Sub ParagraphTypeDescriptiveConcreteDetails(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Include concrete details in your description.")

    End Sub
    Public Sub ParagraphTypeDescriptiveVivid(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use more vivid language here.")

    End Sub
    Public Sub ParagraphTypeDescriptiveSpecific(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use more specific language here.")

    End Sub
    Public Sub ParagraphTypeDescriptiveSenses(ByVal control As IRibbonControl)
        ' The parentheses and the comma-separated list of senses are ordinary characters in the
        ' literal. Word stores them as text and does not interpret them.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Good descriptive writing takes advantage of the physical senses or sensory details (e.g., sight, sound, smell, touch, or taste) to describe the subject.")

    End Sub

#End Region

#Region "Process"

    Public Sub ParagraphTypeProcessTopicSentence(ByVal control As IRibbonControl)
        ' The trailing space inside this literal is part of the comment text Word stores. The same
        ' is true of every other literal here that ends in a space.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The topic sentence of a process paragraph needs to indicate the process and what the reader will understand or be able to do. ")

    End Sub
    Public Sub ParagraphTypeProcessSteps(ByVal control As IRibbonControl)
        ' Visual Basic string literals have no escape sequences, so the backslash in "and\or"
        ' reaches the document exactly as typed.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "A process paragraph should emphasize the steps of the process rather than examples and\or illustrations.")

    End Sub
    ''' <summary>
    ''' StepMissing only helps when the selection covers the place where the step belongs, because
    ''' the comment is anchored to whatever range is selected at the click.
    ''' </summary>
    Public Sub ParagraphTypeProcessStepMissing(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "You left out a step in the process.")


    End Sub
    Public Sub ParagraphTypeProcessOtherMaterials(ByVal control As IRibbonControl)
        ' As with the steps comment, this backslash is literal text and is not an escape.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Be sure to include all the materials necessary for the reader to understand and\or complete the process.")


    End Sub
    ''' <summary>
    ''' This handler speaks of transitions that show order. The other paragraph types have their own
    ''' transition handlers with different texts, so one cannot stand in for another on the ribbon.
    ''' </summary>
    Public Sub ParagraphTypeProcessTransitions(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Make use of transitional phrases to communicate order.")

    End Sub

#End Region

#Region "Definition"

    ''' <summary>
    ''' A button's onAction callback is a Sub with no return value, which is why every handler here
    ''' is a one-statement Sub rather than a Function.
    ''' </summary>
    Public Sub ParagraphTypeDefinitionTopicSentence(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The topic sentence for a definition paragraph should introduce and provide a clear definition of the term of interest.")
    End Sub
    Public Sub ParagraphTypeDefinitionOrder(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use emphatic order in a definition paragraph.")
    End Sub
    Public Sub ParagraphTypeDefinitionSynonym(ByVal control As IRibbonControl)
        ' Like the other literals, this sentence goes into the comment exactly as written between
        ' the quotes.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Make use of synonyms (i.e.., what is this term like) to define this term.")
    End Sub

    Public Sub ParagraphTypeDefinitionCategory(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Make use of category (i.e., what group is the subject a larger part of) to define this term.")
    End Sub
    Public Sub ParagraphTypeDefinitionNegation(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Make use of negation (i.e., what is the subject NOT like) to define this term.")
    End Sub
    Public Sub ParagraphTypeDefinitionRightWord(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use a more specifically descriptive word here.")
    End Sub
    Public Sub ParagraphTypeDefinitionTime(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Avoid the use of time in your definition. ")
    End Sub
    Public Sub ParagraphTypeDefinitionPlace(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Avoid the use of place in your definition.")
    End Sub
    Public Sub ParagraphTypeDefinitionExamples(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use examples to clarify your definition.")
    End Sub
    ''' <summary>
    ''' The literal below holds two sentences, but Comments.Add is called once, so the reader sees a
    ''' single comment containing both.
    ''' </summary>
    Public Sub ParagraphTypeDefinitionVariedEvidence(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Examples should vary in their evidence. That is, examples should not be repetitive or simply a restatement of the definition.")

    End Sub


#End Region

#Region "Argument"


    ''' <summary>
    ''' The Argument handlers run from here to the end of the region, ten in all. Each handler is
    ''' bound to its button by its own name, and none calls another.
    ''' </summary>
    Public Sub ParagraphTypeArgumentTopicSentence(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The topic sentence of an argument paragraph should state the position that the writer is advocating.")
    End Sub
    Public Sub ParagraphTypeArgumentKnowSomething(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Make sure you are making an argument on a topic that you know something about.")
    End Sub
    Public Sub ParagraphTypeArgumentKnowYourReaders(ByVal control As IRibbonControl)
        ' A single long literal is legal in Visual Basic without line continuation. Splitting it
        ' with the & operator would produce the same comment text, as long as the spaces at the
        ' joins are kept.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "It is important that you understand the intended audience of your argument. This includes understanding what the readers are likely to know, what is important to them, and what evidence they would be most convincing.")
    End Sub
    Public Sub ParagraphTypeArgumentPosition(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "If you are making an argument for something then take a strong position.")
    End Sub
    Public Sub ParagraphTypeArgumentSupportingEvidence(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Provide more evidence for your argument.")
    End Sub
    Public Sub ParagraphTypeArgumentGeneralizations(ByVal control As IRibbonControl)
        ' The example in parentheses is shown without quote marks. Inside this literal, a double
        ' quote would have to be written twice to appear once in the comment.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Do not overgeneralize with your language (e.g., all reasonable people think). ")
    End Sub
    Public Sub ParagraphTypeArgumentEmotion(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Overuse of emotional arguments diminishes their impact and brings the objectivity of the writer into question.")
    End Sub
    Public Sub ParagraphTypeArgumentExaggeration(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Do not use exaggeration to support your argument.")
    End Sub
    ''' <summary>
    ''' Opposition and Support are paired texts, but each is a separate callback. Changing one
    ''' leaves the other's wording as it is.
    ''' </summary>
    Public Sub ParagraphTypeArgumentTransitionOpposition(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use transitional phrases or words to introduce opposition in argument paragraphs (e.g., admittedly, nevertheless, and of course).")
    End Sub
    Public Sub ParagraphTypeArgumentTransitionSupport(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use transitional phrases or words to introduce support in argument paragraphs (e.g., certainly, consequently, and furthermore).")
    End Sub


#End Region

#Region "Classification"

    Public Sub ParagraphTypeClassificationTopicSentence(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The topic sentence of a classification paragraph should include both the target of your classification (e.g., people) and the principle of classification.")
    End Sub
    Public Sub ParagraphTypeClassificationCategories(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Include your categories in your topic sentence.")
    End Sub

    ''' <summary>
    ''' The word Classification appears twice in this name. The ribbon XML has to repeat it exactly,
    ''' because the callback is matched by its full method name.
    ''' </summary>
    Public Sub ParagraphTypeClassificationClassificationPrinciple(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Describe the your method or rationale of your classification.")
    End Sub
    Public Sub ParagraphTypeClassificationDistinctCategories(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Make sure that your categories are distinct.")
    End Sub
    Public Sub ParagraphTypeClassificationPurpose(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Include the overall purpose of the classification in your paragraph. What is the point?")
    End Sub
    Public Sub ParagraphTypeClassificationTransitionImportance(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Transitional phrases or words that emphasize importance (e.g., clearly) are effective in classification paragraphs.")
    End Sub
    Public Sub ParagraphTypeClassificationTransitionCategory(ByVal control As IRibbonControl)
        ' The spaced dots are separate periods and spaces in the literal, and the comment receives
        ' them as typed.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Transitional phrases that make categories distinct (e.g., one type . . . another type) are effective for use in classification paragraphs.")
    End Sub


#End Region

#Region "Compare Contrast"

    ''' <summary>
    ''' From here, the compare-contrast handlers spell "by" in lowercase inside PointbyPoint and
    ''' TopicbyTopic. Those exact spellings are what the ribbon has to supply.
    ''' </summary>
    Public Sub ParagraphTypeCompareContrastTopicSentence(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "A the topic sentence of a compare-contrast paragraph clearly indicates what you are re comparing and for what purpose (i.e.., to make judgments about two things or to better understand familiar things).")
    End Sub

    Public Sub ParagraphTypeCompareContrastPointbyPoint(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use point-by-point organization when you want to make an immediate comparison of features or characteristics of your two subjects. Point-by-point organization compares the subjects sentence by sentence.")
    End Sub
    Public Sub ParagraphTypeCompareContrastTopicbyTopic(ByVal control As IRibbonControl)
        ' The trailing semicolon clause and final space are part of the stored text, like every
        ' other character inside the quotes.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use topic-by-topic organization when you want to present a complete picture of both subjects. Topic0by-topic organization completely presents one subject; then the other. ")
    End Sub
    Public Sub ParagraphTypeCompareContrastSimilarities(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Highlight more similarities.")
    End Sub
    Public Sub ParagraphTypeCompareContrastDifferences(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Highlight more points of contrast.")
    End Sub
    ''' <summary>
    ''' This handler and the one after it both name transitions for compare-contrast paragraphs, one
    ''' for similarities and one for differences. They are matched to buttons only by their
    ''' differing names.
    ''' </summary>
    Public Sub ParagraphTypeCompareContrastTransitionSimilarities(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Transitional phrases or words that emphasize similarities (e.g., at the same time, in the same way, and similarly) are effective in compare-contrast paragraphs.")
    End Sub
    Public Sub ParagraphTypeCompareContrastTransitionDifferences(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Transitional phrases that emphasize differences (e.g., conversely, on the contrary, and however) are effective for use in compare-contrast paragraphs.")
    End Sub
    Public Sub ParagraphTypeCompareContrastConcludingSentence(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The concluding sentence of a compare-contrast paragraph should emphasize should offer some meaningful conclusion of the compare-contrast exercise (i.e., so what).")
    End Sub
#End Region

#Region "Cause-Effect"

    ''' <summary>
    ''' A #Region label is a string and may contain a hyphen, but a method name cannot. The
    ''' Cause-Effect handlers therefore use CauseEffect in their names.
    ''' </summary>
    Public Sub ParagraphTypeCauseEffectTopicSentence(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The topic sentence for a cause-effect paragraph should indicate whether the focus will be on causes, effects, or both.")
    End Sub
    Public Sub ParagraphTypeCauseEffectValidCauses(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Ensure that the causes-effect relationship is valid.")
    End Sub
    Public Sub ParagraphTypeCauseEffectOversimplification(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Avoid overly simple conclusions. That is, do not make conclusive statements that are unsupported.")
    End Sub
    ''' <summary>
    ''' MoreSupport adds a short, general sentence. Its meaning for the writer depends entirely on
    ''' which point they selected before clicking.
    ''' </summary>
    Public Sub ParagraphTypeCauseEffectMoreSupport(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Add more support for this point.")
    End Sub
    ''' <summary>
    ''' The Causes and Effects transition handlers differ only in their example phrases. Each still
    ''' reads the selection afresh when its own button is clicked.
    ''' </summary>
    Public Sub ParagraphTypeCauseEffectTransitionCauses(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Transitional phrases or words that show causes should be used in cause-effect paragraphs (e.g., for this reason, the first cause, and the most important cause).")
    End Sub
    Public Sub ParagraphTypeCauseEffectTransitionEffects(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Transitional phrases or words that show effects should be used in cause-effect paragraphs (e.g., accordingly, as a result, and consequently).")
    End Sub

#End Region

#End Region


#Region "Citations"

    ''' <summary>
    ''' The citation handlers follow the same pattern as the paragraph handlers, but their names
    ''' have no ParagraphType prefix. The ribbon XML has to refer to them by these shorter names.
    ''' </summary>
    Public Sub CitationsParenthetical(ByVal control As IRibbonControl)
        ' The apostrophe in "author's" lies inside the string, so it does not start a Visual Basic
        ' comment. Only an apostrophe outside quotes does that.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "A common parenthetical citation includes the author's surname and year of publication; under certain circumstances a page number is also included.")
    End Sub
    ''' <summary>
    ''' This name uses the singular Citation, while the handler above uses Citations. The ribbon XML
    ''' must match each spelling exactly, or that button finds no callback.
    ''' </summary>
    Public Sub CitationWithinText(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "When citing a single work by a single author with the author named within the text, the year of the work (and sometimes the page number) should immediately follow author name in parentheses. The author's name is not needed in the parenthetical citation.")
    End Sub
    ''' <summary>
    ''' The punctuation in parentheses, including the question and exclamation marks, is plain
    ''' literal text. The handler does not check where the selection sits relative to any sentence
    ''' punctuation.
    ''' </summary>
    Public Sub CiteInsidePunctuation(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Be sure to include the citation within the sentence that is being cited, i.e., before the end of sentence punctuation (., ?, or !)")
    End Sub
    Public Sub AsCitedIn(ByVal control As IRibbonControl)
        ' Single quotes need no escaping inside a Visual Basic string. Only a double quote would
        ' have to be doubled.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Secondary sources should be identified with a citation that indicates 'as cited in', 'quoted in', or 'qtd. In' within the parenthetical citation.")
    End Sub
    ''' <summary>
    ''' Like every handler here, this one checks nothing about the selected text. The advice is
    ''' added whether or not the selection actually contains a citation.
    ''' </summary>
    Public Sub SameSurname(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Authors with the same surname should also have their initials included in every in-text citation.")
    End Sub
    ''' <summary>
    ''' CitationNeeded adds the shortest fixed text in the class. The code does not test the range's
    ''' length, so whatever Word does with an empty insertion point applies here unchanged.
    ''' </summary>
    Public Sub CitationNeeded(ByVal control As IRibbonControl)
        ' No handler in this class catches errors. A failure from Selection or Comments.Add leaves
        ' the callback and goes back to the Office host that raised the button's action.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Citation needed.")
    End Sub


#End Region

End Class
