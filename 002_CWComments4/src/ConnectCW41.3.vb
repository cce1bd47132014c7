' Supplies Word ribbon button handlers that each attach one fixed piece of writing feedback to the
' current selection as a Word comment. Every handler takes the same path: read the application's
' Selection, take its Range, and call Comments.Add with a hard-coded message. None of them reads
' the IRibbonControl argument. Their only shared state is the applicationObject field, which must
' hold the running Word application before any button fires. The handlers do not depend on each
' other and may run in any order, and each click creates a separate comment, so repeated clicks
' stack duplicate comments on the same text.
Imports Office = Microsoft.Office.Core
Imports Word = Microsoft.Office.Interop.Word

Partial Public Class ConnectCW41
    Implements Extensibility.IDTExtensibility2
    Implements Microsoft.Office.Core.IRibbonExtensibility
    Implements CustomComments.IComments

    ''' <summary>
    ''' Office finds ribbon callbacks by name and expects exactly this one-parameter signature.
    ''' Renaming a Sub or changing its parameter list disconnects it from its button without any
    ''' compile error. Nothing here reads control.Id, so each button needs its own Sub.
    ''' </summary>
    Sub EditParentheses(ByVal control As Office.IRibbonControl)
        ' applicationObject must be assigned before any ribbon button
        ' fires. While it is still Nothing, this line throws instead of adding a comment.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use parentheses here.")
    End Sub
    ''' <summary>
    ''' Selection.Range is passed as it is, so the comment's scope is whatever the user selected.
    ''' For example, if characters 120 to 128 are selected, the new comment covers that same span.
    ''' Nothing checks first for a collapsed insertion point or an empty document.
    ''' </summary>
    Sub EditBrackets(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use brackets [ ] here.")
    End Sub
    Sub EditBraces(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use braces { } here.")
    End Sub
    ''' <summary>
    ''' The hyphen, en dash and em dash handlers differ only in their message. Word does not inspect
    ''' the selected character, so the user has to pick the right button.
    ''' </summary>
    Sub EditHyphen(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use a hyphen here.")
    End Sub
    Sub EditEnDash(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use an en dash here.")
    End Sub
    Sub EditEmDash(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use an em dash here.")
    End Sub
    ''' <summary>
    ''' The trailing 2 is part of the name the ribbon calls. Change it only together with the
    ''' matching button's callback name.
    ''' </summary>
    Sub EditAmpersand2(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use an ampersand here.")
    End Sub
    Sub EditPercent2(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use the percent symbol here.")
    End Sub
    Sub EditSlash2(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use a slash here.")
    End Sub
    Sub EditBackslash2(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use a backslash here.")
    End Sub
    ''' <summary>
    ''' Comments.Add returns the new Comment object, and every handler here discards it. No handler
    ''' tracks or later edits the comments it creates.
    ''' </summary>
    Sub EditAtSymbol2(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use the at symbol here.")
    End Sub
    Sub EditDollarSign2(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use a dollar sign here.")
    End Sub
    Sub EditAsterisk2(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use an asterisk here.")
    End Sub
    Sub EditPound2(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use the pound sign here.")
    End Sub
    Sub EditAngleBracket2(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use angle brackets here.")
    End Sub
    Sub EditCaret2(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use a caret here.")
    End Sub
    ''' <summary>
    ''' The indent and spacing handlers only add feedback text. None of them changes paragraph
    ''' formatting in the document.
    ''' </summary>
    Sub LineIndent(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Indent this line.")
    End Sub
    Sub ParagraphIndent(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Indent this paragraph.")
    End Sub
    Sub QuoteIndent(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Indent this quote.")
    End Sub
    ''' <summary>
    ''' The message text is applied exactly as written, whether the selection covers one word or
    ''' several paragraphs.
    ''' </summary>
    Sub SingleLineSpacing(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "This section of text should be single-spaced.")
    End Sub
    Sub DoubleLineSpacing(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "This section of text should be double-spaced.")
    End Sub
    Sub InsertLine(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Insert a line here.")
    End Sub
    Sub Removeextraline(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "There is an unnecessary line here; delete it.")
    End Sub
    ''' <summary>
    ''' This message and the spacing one below are longer and point the writer back to the
    ''' assignment instructions. The mechanism is the same single Comments.Add call.
    ''' </summary>
    Sub IncorrectMargins(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Your margins appear to be incorrect. Please re-read the assignment instructions to correct this error.")
    End Sub
    Sub ReReadSpacing(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Your line spacing appears to be incorrect. Please re-read the assignment instructions to correct this error.")
    End Sub
    ''' <summary>
    ''' ActiveVoice gives the opposite advice from the four passive-voice handlers that follow. No
    ''' logic chooses between them, so the reviewer decides which button applies to the selected
    ''' sentence.
    ''' </summary>
    Sub ActiveVoice(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use verbs in the active rather than passive voice.")
    End Sub
    Sub DrawAttention(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "In this instance, use passive voice to draw attention to the object of the sentence.")
    End Sub
    Sub AvoidNaming(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use passive voice to avoid naming the actor in this sentence.")
    End Sub
    Sub Continuity(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use of passive voice here will help maintain the continuity of the passage.")
    End Sub
    Sub EmphasizeReceiver(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use passive voice to emphasize the receiver of the action. Place the receiver of the action in the subject position of the sentence.")
    End Sub
    ''' <summary>
    ''' The tense handlers, starting here, go through present, past and future groups. They are
    ''' separated only by blank lines, and their order has no effect on behaviour.
    ''' </summary>
    Sub UseConsistentTense(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use consistent verb tense throughout this passage.")
    End Sub

    Sub UsePresentTense(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use present tense.")
    End Sub
    Sub PresentPerfecthaveorhas(ByVal control As Office.IRibbonControl)
        ' Parentheses and examples inside the literal are stored verbatim in the comment, because
        ' Comments.Add does not interpret its text argument.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use a helping verb (e.g., have) with a past participle to show that something began in the past and affects the present (present perfect tense).")
    End Sub
    Sub PresentProgressive(ByVal control As Office.IRibbonControl)
        ' The single quotes around the example phrases are ordinary characters inside a VB string.
        ' Only a doubled double quote would need escaping.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use present progressive tense (indicates that an action is happening now or for a period of time) here. It is associated with words like now or currently and phrases like 'this moment', 'this week', 'this month', or 'this year'.")
    End Sub
    Sub Progressiveonaregularbasis(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Present progressive tense is intended for use when an action is ongoing. Do not use it for situations where something occurs on a regular basis. Use present tense.")
    End Sub
    Sub AddingforPresentParticiples(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Add an -ing to the base form of the word to form the present participle.")
    End Sub
    ''' <summary>
    ''' The lowercase Sub names from here on must still match the ribbon's callback names exactly as
    ''' written.
    ''' </summary>
    Sub endine(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "If the regular verb ends in -e remove the -e and add -ing to from the present participle (e.g., ride-riding).")
    End Sub
    Sub vowelconsvowel(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "If the regular verb ends in consonant-vowel-consonant combination double the last consonant and add -ing to form the present participle (e.g., run-running).")
    End Sub
    Sub endsinie(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "If the regular verb ends in -ie remove the -ie and add -ying to from the present participle (e.g., die-dying).")
    End Sub
    Sub vowelconsvowelstressed(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "If the regular verb of two or more syllables ends in a stressed consonant-vowel-consonant combination double the last consonant and add -ing to form the present participle (e.g., refer-referring).")
    End Sub
    Sub vowelconsvowelunstressed(ByVal control As Office.IRibbonControl)
        ' The trailing space inside this literal becomes part of the stored comment text, because
        ' the string is passed unchanged.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "If the regular verb of two or more syllables ends in an unstressed consonant-vowel-consonant combination add -ing to form the present participle (e.g., visit-visiting). ")
    End Sub
    Sub PresentPerfectProgressive(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use present perfect progressive tense to indicate that an action has been in progress and continues to continue at present (e.g., has been riding).")
    End Sub
    Sub PresentorPossibleFuture(ByVal control As Office.IRibbonControl)
        ' This message also ends with a space inside the quotes, which Word keeps in the comment.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "If your if clause (conditional clause) verb form is in the present tense then your dependent clause must be in the present or future tense. ")
    End Sub
    Sub UnlikelyPresent(ByVal control As Office.IRibbonControl)
        ' The ellipsis in this message is a single non-ASCII character. The source file's encoding
        ' must preserve it, or the comment text will show a different character.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "If the present conditional phrase is unlikely (e.g., If I could fly…) you should use would (to express a condition) or could (to express a possibility) preceding the dependent clause verb.")
    End Sub


    ''' <summary>
    ''' The past-tense group starts here. Like the others, it writes only fixed text and never reads
    ''' the tense of the selected verb.
    ''' </summary>
    Sub UsePastTense(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use past tense.")
    End Sub
    Sub PastTenseAdded(ByVal control As Office.IRibbonControl)
        ' The literal starts with a space, so the stored comment begins with a blank. The same is
        ' true of the two other past-tense messages that open with a space.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, " For simple past tense all verbs only have a single form. Add -ed to the end of the verb.")
    End Sub
    Sub PastTensewas(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, " For the singular simple past tense form of be use 'was.'")
    End Sub
    Sub PastTensewere(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "For the plural simple past tense form of be use 'were.'")
    End Sub
    Sub PastTenseQuestions(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use 'did' before the subject and change the verb to its base form to create a past tense question.")
    End Sub
    Sub PastTensePastPerfectTense(ByVal control As Office.IRibbonControl)
        ' This message combines two rules, past perfect form and subject-verb agreement, into one
        ' comment rather than creating two.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, " For past perfect tense use the standard verb with an ending of -ed preceded by the word 'had.' The subject and verb of a sentence must agree in number (i.e., singular or plural).")
    End Sub
    Sub PastTenseImpossiblePast(ByVal control As Office.IRibbonControl)
        ' The spaced periods here are three separate ASCII characters, unlike the single ellipsis
        ' character used in the unlikely-present message.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "In order to use impossible past conditional verb form use past perfect tense (e.g., If you had asked me . . .) in the if clause use a past participle preceded by would have in the dependent clause.")
    End Sub
    Sub PastTensePastProgressive(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use past progressive tense to indicate that an action was taken at a time in the past (e.g., was riding).")
    End Sub
    Sub PastTenseNeedHelpingVerb(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The verb form in use (i.e., past participle) needs a helping verb (e.g., have).")
    End Sub
    Sub PastTenseModalVerbFormsPast(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use a modal helping verb (indicates ability (e.g., could), obligation (e.g., had to), possibility (e.g., might have), or advice (e.g., should have) here.")
    End Sub


    ''' <summary>
    ''' The future-tense handlers follow the same pattern. FutureTense repeats the agreement
    ''' sentence used in the past perfect message.
    ''' </summary>
    Sub UseFutureTense(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use future tense.")
    End Sub
    Sub FutureTense(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The subject and verb of a sentence must agree in number (i.e., singular or plural). For future tense use the standard verb form preceded by the word 'will.'")
    End Sub
    Sub FutureProgressive(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use future progressive tense to indicate that an action will be in progress in the future (e.g., will be riding).")
    End Sub

    ''' <summary>
    ''' The word-choice handlers start here. Spelling adds a comment only; it does not call Word's
    ''' spelling checker or change the selected word.
    ''' </summary>
    Sub Spelling(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "This word is misspelled.")
    End Sub
    Sub EditOneWord(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "This should be one word.")
    End Sub
    Sub EditTwoWords(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "This should be two words.")
    End Sub
    Sub WrongWord(ByVal control As Office.IRibbonControl)
        ' The apostrophe in this literal is a typographic (curly) character rather than ASCII.
        ' Saving the file in an encoding that cannot represent it would change the comment text.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Based on the context of the sentence, this isn’t the right word.")
    End Sub
    Sub BetterWord(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Choose a better word to more clearly or effectively convey this point.")
    End Sub
    Sub FamiliarWord(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Using words with which you are familiar will strengthen your writing and make it easier for your reader to understand.")
    End Sub


    ''' <summary>
    ''' The article handlers follow. None of them looks at the selected noun, so the advice is the
    ''' same whatever word is highlighted.
    ''' </summary>
    Sub SingularSingular(ByVal control As Office.IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The word should be singular.")
    End Sub
    Sub Singulara(ByVal control As Office.IRibbonControl)
        ' In a VB string, two single quotes are not an escape. Each pair is inserted as two
        ' apostrophes around the article in the comment text.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use ''a'' in front of singular count nouns that begin with a consonant except when a word begins with a silent ''h'' (then use ''an'' ).")
    End Sub
    Sub Singularan(ByVal control As Office.IRibbonControl)
        ' Here too the doubled apostrophes appear literally. The parenthesis opened before "e.g."
        ' is part of the fixed text and is added exactly as written.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use ''an'' in front of singular count nouns that begin with a vowel except when the word begins with a ''u'' and sounds like you (e.g., union (then use ''a'' ).")
    End Sub
    Sub Singularthe(ByVal control As Office.IRibbonControl)
        ' The final handler keeps the trailing space inside its literal. Like every Sub in the
        ' class, it writes one new comment per click.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use ''the'' in front of nouns that refer to a specific person, place, or thing. ")
    End Sub

End Class
