' Attaches fixed feedback remarks to a Word document. Each public method here is a ribbon button
' callback that adds one comment, holding a hard-coded message, to whatever range the user has
' selected. Every method follows the same path: it reads the selection through the shared
' applicationObject field, passes the selection's Range and a literal string to
' Selection.Comments.Add, and discards the Comment that call returns. Besides applicationObject,
' which must already refer to the running Word application before any button is pressed, the
' methods share no state and need no call order among themselves. Each receives the pressed ribbon
' control, but none of them reads it.
Imports System.Runtime.InteropServices
Imports Extensibility
Imports CustomComments
Partial Public Class ConnectCW41
    Implements Extensibility.IDTExtensibility2
    Implements Microsoft.Office.Core.IRibbonExtensibility
    Implements CustomComments.IComments
    
    ''' <summary>
    ''' The five Punct methods give punctuation guidance, one mark each. Each message is a
    ''' compile-time literal, so changing the advice means editing this string and rebuilding,
    ''' because nothing reads comment text from settings or resources. The IRibbonControl parameter
    ''' gives the Public Sub the shape Office expects for a button's onAction callback.
    ''' </summary>
    Public Sub PunctParentheses(ByVal control As Microsoft.Office.Core.IRibbonControl)
        ' Selection.Range is read at click time, so the comment anchors to the whole current
        ' selection. A selection spanning several paragraphs gets one comment covering all of it,
        ' not one per paragraph.
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Parentheses ( ) are most often used to identify independent elements within a sentence or paragraph, such as reference citations (See Table 12). They are also used to denote items appearing in a series (e.g., (a) Apples, (b) Pears, (c) Oranges), and to enclose certain numerical or statistical data, such as formulas, equations, and statistical information.")
    End Sub
    
    ''' <summary>
    ''' Brackets and parentheses have separate buttons with separate texts. Pressing both on one
    ''' selection yields two independent comments, because nothing checks for comments already on
    ''' the range.
    ''' </summary>
    Public Sub PunctBrackets(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Brackets ( [ ] ) are used highlight changes to quotations added by someone other than the author of the source material. Brackets can also be used to insert parenthetical material within text already enclosed within parentheses, or to denote certain types of statistical data, such as confidence intervals.")
    End Sub
    
    ''' <summary>
    ''' The hyphen, en dash and em dash each have their own callback, so the reviewer picks the
    ''' exact mark being discussed.
    ''' </summary>
    Public Sub PunctHyphen(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use a hyphen ( - ) when creating compound terms from more than one word.")
    End Sub
    
    ''' <summary>
    ''' The literal contains the en dash character itself, not a hyphen, so the source file must
    ''' keep an encoding that can represent it or the inserted text changes.
    ''' </summary>
    Public Sub PunctEnDash(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use an en dash ( – ) to join words of similar weight in a compound adjective, such as heart–lung transplant or blackberry–rhubarb pie.")
    End Sub
    
    ''' <summary>
    ''' The em dash in this text is a different character from the en dash above. Keep the two
    ''' literals distinct when editing, or both buttons will describe the same mark.
    ''' </summary>
    Public Sub PunctEmDash(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use an em dash ( — ) to add text to a sentence that supplements or diverges from the main clause. No spaces should appear to either side of the em dash.")
    End Sub
    
    ''' <summary>
    ''' FirstPerson, SecondPerson, ThirdPerson and EditorialWe form the point-of-view set, each
    ''' mapping one button to one short rule. The Comment object returned by Add is ignored, so
    ''' nothing here sets its author, initials or other properties.
    ''' </summary>
    Public Sub FirstPerson(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Avoid using first person in formal writing.")
    End Sub
    
    Public Sub SecondPerson(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Avoid using second person in formal writing.")
    End Sub
    
    ''' <summary>
    ''' ThirdPerson's advice runs the opposite way from its neighbours: it targets self-reference in
    ''' the third person, not use of the third person in general.
    ''' </summary>
    Public Sub ThirdPerson(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Do not refer to yourself in the third person.")
    End Sub
    
    ''' <summary>
    ''' The single quotes around we sit inside a double-quoted VB literal, so they need no escaping.
    ''' A double quote placed inside this string would have to be written twice.
    ''' </summary>
    Public Sub EditorialWe(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use 'we' only when referring to yourself and your coauthors.")
    End Sub
    
    ''' <summary>
    ''' No method in this class wraps its call in a Try block. Any exception raised while reading
    ''' the selection or adding the comment propagates out of the callback unhandled.
    ''' </summary>
    Public Sub Anthropomorphism(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Expression of human qualities should not be used when referring to animals or things.")
    End Sub
    
    ''' <summary>
    ''' Contractions repeats the "in formal writing" phrasing of the person rules but lives in its
    ''' own literal, so rewording one does not affect the others.
    ''' </summary>
    Public Sub Contractions(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Avoid using contractions in formal writing.")
    End Sub
    
    ''' <summary>
    ''' Each click on PronounAmbiguity adds a new comment. Repeated clicks on the same passage
    ''' produce duplicate identical comments, since existing comments are never inspected.
    ''' </summary>
    Public Sub PronounAmbiguity(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Do not use a pronoun to represent the ideas in a clause, sentence, or passage, unless there is no room for ambiguity.")
    End Sub
    
    ''' <summary>
    ''' WeakLanguage and StrongLanguage are opposing notes, so a reviewer chooses whichever
    ''' direction applies to the selected passage.
    ''' </summary>
    Public Sub WeakLanguage(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "The language in this passage is too weak. Do not use qualifying language (e.g., seems or tends) when definitive language is appropriate.")
    End Sub
    
    ''' <summary>
    ''' The inner quotation marks in this literal are not the VB double-quote character, so they end
    ''' no string and need no doubling. They are inserted into the document exactly as written.
    ''' </summary>
    Public Sub StrongLanguage(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Be careful in the use of overly strong, definitive language. Rarely are current or historical events, research, or peoples' behaviors easily defined by a single perspective. Be cautious in over-stating points as ꞌꞌtruthꞌꞌ or ꞌꞌprovenꞌꞌ or ꞌꞌunquestionable,ꞌꞌ as they may not only be untrue, unproven, and questionable, but may also undermine the strength of the paper.")
    End Sub
    
    ''' <summary>
    ''' Drama, Vagueness and Casual cover tone. All three end by asking for revision of the selected
    ''' section, which the comment's anchor range identifies.
    ''' </summary>
    Public Sub Drama(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Colorful and dramatic language or overly creative writing undermines the strength of the paper and distracts the reader from the paper's key message. Revise this section to better support the arguments or points being made.")
    End Sub
    
    ''' <summary>
    ''' Vagueness and Casual share nearly the same wording, differing only in their opening
    ''' adjective. They are separate literals, so a correction to one must be repeated in the other
    ''' by hand.
    ''' </summary>
    Public Sub Vagueness(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Vague language can diminish the overall quality of a paper and allow a reader to misunderstand key themes, points, or arguments. Revise this section to increase its clarity.")
    End Sub
    
    Public Sub Casual(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Casual language can diminish the overall quality of a paper and allow a reader to misunderstand key themes, points, or arguments. Revise this section to increase its clarity.")
    End Sub
    
    ''' <summary>
    ''' QuoteOveruse is meant for a selected quotation. The call still proceeds whatever the
    ''' selection contains, since no method checks the range's text or length.
    ''' </summary>
    Public Sub QuoteOveruse(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Direct quotes should be used sparingly. Paraphrase and integrate this passage.")
    End Sub
    
    ''' <summary>
    ''' RhetoricalQuestions, like every callback here, leaves the document's text untouched; the
    ''' only change is the added comment.
    ''' </summary>
    Public Sub RhetoricalQuestions(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Avoid using rhetorical questions in formal writing as they rarely add any value.")
    End Sub
    
    ''' <summary>
    ''' UnfamiliarTerm and TermOveruse both address terminology. The first asks for a definition on
    ''' first use, and the second asks for less repetition of a term.
    ''' </summary>
    Public Sub UnfamiliarTerm(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "This term is not familiar enough to use without definition. Define this term the first time you use it in text so that the reader understands the use of the term throughout the paper.")
    End Sub
    
    Public Sub TermOveruse(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "The overuse of technical terms (i.e., jargon) that are unnecessary or irrelevant weakens the paper. Try to be creative in word expression and not use the same term repeatedly.")
    End Sub
    
    ''' <summary>
    ''' Labelling, RaceandEthnicitySensitivity and GenderBias give sensitivity guidance. The
    ''' single-quoted example phrases in this literal are plain characters inside the VB string and
    ''' are shown verbatim in the comment.
    ''' </summary>
    Public Sub Labelling(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Make sure when identifying people - especially living persons - that sensitivity is given in how they are labeled. For example, an appropriate way to address a group of people within a paper would be 'individuals who have been diagnosed with a personality disorder' rather than addressing the group as 'the personality disorder group.'")
    End Sub
    
    Public Sub RaceandEthnicitySensitivity(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Specific appropriate terms should be used in reference to ethnicity and race consistently throughout the paper.")
    End Sub
    
    ''' <summary>
    ''' The ellipses in this message are written as spaced periods inside the literal, so Word
    ''' receives them unchanged as separate characters.
    ''' </summary>
    Public Sub GenderBias(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Rewrite this passage to remove the masculine pronoun that refers to both sexes. This can be done through the use of articles (e.g., a police officer) or plural nouns (e.g., when police officers . . ., they . . .).")
    End Sub
    
    ''' <summary>
    ''' Plagiarism has the longest message. Its apostrophes are typographic characters embedded in
    ''' the literal, so Word stores them as typed, with no conversion by this code.
    ''' </summary>
    Public Sub Plagiarism(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "This passage appears to be plagiarized. Plagiarism includes: a) failing to cite another’s work when you have used that person’s ideas; b) copying another’s work or just changing a word or two in a passage or phrase (even if you cite it); c) copying another’s work without appropriate quotation citation; or d) copying your own work without appropriate citation. Make sure that your paper does not contain plagiarism.")
    End Sub
    
    ''' <summary>
    ''' Capitalize, DoNotCapitalize, AllCaps and LowerCase are two contrasting pairs. Capitalize and
    ''' AllCaps differ in scope (the word versus every letter), and DoNotCapitalize and LowerCase
    ''' differ only in wording.
    ''' </summary>
    Public Sub Capitalize(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Capitalize this word.")
    End Sub
    
    Public Sub DoNotCapitalize(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Do not use capital letters in this instance.")
    End Sub
    
    Public Sub AllCaps(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Capitalize all of these letters.")
    End Sub
    
    Public Sub LowerCase(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use lower case letters.")
    End Sub
    
    ''' <summary>
    ''' SentenceCase and TitleCase explain their rule inside the message itself. The parenthetical
    ''' example in TitleCase is deliberately capitalised, so editing it changes the example the
    ''' reader sees.
    ''' </summary>
    Public Sub SentenceCase(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use sentence case capitalization for this phrase (i.e., capitalize the first word and any proper nouns).")
    End Sub
    
    Public Sub TitleCase(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use title case capitalization for this phrase (i.e., Capitalize the First Word and all Major Words in this Phrase).")
    End Sub
    
    ''' <summary>
    ''' ProperNounsTradeNames1 and TitlesandHeadings1 keep their names exactly as written. Any
    ''' ribbon markup that names these callbacks must match them character for character.
    ''' </summary>
    Public Sub ProperNounsTradeNames1(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Capitalization is required for major words in proper nouns and trade names.")
    End Sub
    
    Public Sub TitlesandHeadings1(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Capitalization is required in major words of titles and headings.")
    End Sub
    
    ''' <summary>
    ''' LeftAlign, Center, RightAlign and Justify only advise on alignment. None of them changes the
    ''' paragraph formatting of the selected text.
    ''' </summary>
    Public Sub LeftAlign(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Ensure that text is left-aligned.")
    End Sub
    
    Public Sub Center(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Center this text.")
    End Sub
    
    Public Sub RightAlign(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Right-align this text.")
    End Sub
    
    ''' <summary>
    ''' Justify covers full justification. Together with the three methods above it, this gives one
    ''' button per standard alignment.
    ''' </summary>
    Public Sub Justify(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Apply full justification to this text.")
    End Sub
    
    ''' <summary>
    ''' The formatting group from ClearFormatting1 through FontFaceReRead describes changes for the
    ''' writer to make; none applies bold, italics, size or font to the selection itself.
    ''' </summary>
    Public Sub ClearFormatting1(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Please remove all formatting (different font faces, sized, bold, etc.) from this text.")
    End Sub
    
    ''' <summary>
    ''' Bold1, Italicize and Underline1 carry one-word messages. The comment's anchor range is what
    ''' tells the reader which text the instruction applies to.
    ''' </summary>
    Public Sub Bold1(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Bold.")
    End Sub
    
    Public Sub Italicize(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Italicize.")
    End Sub
    
    Public Sub Underline1(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Underline.")
    End Sub
    
    ''' <summary>
    ''' FontSizeBigger and FontSizeSmaller are mirror messages that differ only in direction. Both
    ''' justify the change by contrast with the surrounding text.
    ''' </summary>
    Public Sub FontSizeBigger(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Increase the size of this selection to differentiate it from the surrounding text.")
    End Sub
    
    Public Sub FontSizeSmaller(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Decrease the size of this selection to differentiate it from the surrounding text.")
    End Sub
    
    ''' <summary>
    ''' FontFaceComplicated suggests a specific replacement font, while FontFaceReRead points the
    ''' writer back to the assignment instructions instead.
    ''' </summary>
    Public Sub FontFaceComplicated(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "This font is too complicated or fancy for use in an academic paper. Please select a more appropriate font, such as Times New Roman.")
    End Sub
    
    Public Sub FontFaceReRead(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Your font appears to be incorrect. Please re-read the assignment instructions to correct this error.")
    End Sub
    
    ''' <summary>
    ''' The praise group runs from Nice through ReallyGoodWord. These callbacks differ only in their
    ''' text, so adding another praise button means copying this pattern with a new name and
    ''' literal.
    ''' </summary>
    Public Sub Nice(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Nice.")
    End Sub
    
    Public Sub Good(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Good.")
    End Sub
    
    Public Sub Excellent(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Excellent!")
    End Sub
    
    Public Sub GreatPoint(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Great point!")
    End Sub
    
    ''' <summary>
    ''' Ilike's message is written in the first person, so it reads as coming from whoever the
    ''' comment is attributed to in Word.
    ''' </summary>
    Public Sub Ilike(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "I really like this!")
    End Sub
    
    Public Sub GoodRationale(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Good line of thinking.")
    End Sub
    
    Public Sub NiceSentence(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Nice sentence.")
    End Sub
    
    Public Sub ReallyGoodWord(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Really good word choice!")
    End Sub
    
    ''' <summary>
    ''' Elaborate sits between the praise and editing groups, and like them it only annotates the
    ''' selection.
    ''' </summary>
    Public Sub Elaborate(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Elaborate on this a bit more.")
    End Sub
    
    ''' <summary>
    ''' The Edit methods mark small corrections at a spot. They pass whatever range is selected,
    ''' empty or not, without checking its length.
    ''' </summary>
    Public Sub EditDelete(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Delete.")
    End Sub
    
    Public Sub EditAddSpace(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Add a space here.")
    End Sub
    
    ''' <summary>
    ''' EditRemoveextraspace is the counterpart of EditAddSpace. It asks the writer to delete a
    ''' space rather than deleting it itself.
    ''' </summary>
    Public Sub EditRemoveextraspace(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "There is an unnecessary space here; delete it.")
    End Sub
    
    ''' <summary>
    ''' EditPeriod through EditSemicolon each name one punctuation mark to insert, and together they
    ''' form the mark-by-mark editing set.
    ''' </summary>
    Public Sub EditPeriod(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use a period here.")
    End Sub
    
    Public Sub EditComma(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use a comma here.")
    End Sub
    
    Public Sub EditQuestionMark(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use a question mark here.")
    End Sub
    
    ''' <summary>
    ''' This callback keeps its name exactly as written. Renaming it would break any ribbon markup
    ''' that refers to it by that name.
    ''' </summary>
    Public Sub EditExclmationMark(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use an exclamation mark here.")
    End Sub
    
    Public Sub EditColon(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use a colon here.")
    End Sub
    
    Public Sub EditSemicolon(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use a semicolon here.")
    End Sub
    
    ''' <summary>
    ''' EditSingleQuote and EditDoubleQuotation name quotation marks only in words, so these
    ''' literals need no escaping.
    ''' </summary>
    Public Sub EditSingleQuote(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use a single quotation mark here.")
    End Sub
    
    Public Sub EditDoubleQuotation(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use a double quotation mark here.")
    End Sub
    
    ''' <summary>
    ''' EditApostrophe is the last callback in the file, and like every one above it, it adds a
    ''' single comment and returns nothing.
    ''' </summary>
    Public Sub EditApostrophe(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Me.applicationObject.Selection.Comments.Add(Me.applicationObject.Selection.Range, "Use an apostrophe here.")
    End Sub
End Class
