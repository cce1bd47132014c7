' Adds canned grammar and writing feedback to a Word document as comments anchored to the user's
' selection, with one ribbon button callback for each message. Every callback follows the same
' path: it reads the current Selection from the applicationObject field, takes that selection's
' Comments collection and Range, and passes one fixed sentence to Comments.Add. No callback reads
' its IRibbonControl argument, so the inserted text depends only on which method the ribbon
' invokes. No callback keeps any state between clicks. applicationObject must already refer to the
' running Word application before any button is clicked, or the first member access raises a
' NullReferenceException.
Option Explicit On
Imports System.Resources
Imports Extensibility
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports CustomComments

Partial Public Class ConnectCW41
    Implements Extensibility.IDTExtensibility2
    Implements Microsoft.Office.Core.IRibbonExtensibility
    Implements IComments

#Region "IRibbonExtensibility Members"

#Region "PronounsSection"
    '******************************Pronouns*****************************
    Public Sub PronounisMasculineindefinite(ByVal control As Microsoft.Office.Core.IRibbonControl)
        ' Selection is read again on every click, so the comment follows whatever the user has
        ' highlighted at that moment. Selection is read twice, once for Comments and once for
        ' Range, and nothing in between changes it, so both reads describe the same span of text.
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        ' Comments.Add receives the comment body as its Text argument, which is why it is
        ' declared as Object rather than String.
        Dim commentText As Object = "The pronoun is masculine and refers to a indefinite noun. The noun and pronoun should be in agreement."
        ' The comment is anchored to range, the span the user selected, so Word attaches it to
        ' exactly those words. The Comment object that Add returns is not kept, because nothing
        ' further is done with the new comment.
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Ribbon callbacks are looked up by name, so renaming this method, even to correct its
    ''' spelling, detaches it from any button that refers to it. The single IRibbonControl parameter
    ''' is the signature the ribbon expects for a button action, so it must stay even though it is
    ''' unused.
    ''' </summary>
    Public Sub PronounAgrrementCompundPlural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "This pronoun is singular and it refers to two (i.e., compound antecedent) plural nouns joined by an or an and. Use a plural pronoun when referring to a compound antecedent that contains two plural nouns joined by an or."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Covers two singular nouns joined by or, and the text asks for a singular pronoun. It is the
    ''' mirror case of the and variant that follows, which asks for a plural pronoun.
    ''' </summary>
    Public Sub PronounAGreementCompundSingularor(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "This pronoun is plural and it refers to two (i.e., compound antecedent) singular nouns joined by an or. Use a singular pronoun when referring to a compound antecedent that contains two singular nouns joined by an or."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Pairs with the or variant above. It covers the same two singular nouns joined by and
    ''' instead, so its text tells the writer to use a plural pronoun.
    ''' </summary>
    Public Sub PronounAGreementCompundSingularand(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "This pronoun is singular and it refers to two (i.e., compound antecedent) singular nouns joined by an and. Use a plural pronoun when referring to a compound antecedent that contains two singular nouns joined by an and."
        comment.Add(range, commentText)
    End Sub

    '********************Subjective Pronouns****
    Public Sub SUbjectivePronounFirstPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        ' The six subjective callbacks differ only in the person and number named in their text.
        ' Each one ends with the expected pronoun in parentheses so the writer sees the correct
        ' form next to the explanation.
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use first person subjective (pronoun is the subject of the sentence) here (i.e., I)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Inserts word for word the same sentence as SubjectivePronounSecondPersonplural, since you is
    ''' the form for both numbers. Editing one string leaves the other unchanged, so keep the two in
    ''' step if the wording should match.
    ''' </summary>
    Public Sub SubjectivePronounSecondPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use second person subjective (pronoun is the subject of the sentence) here (i.e., you)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' The text lists several pronouns (he, she, it, who, whoever). The callback never inspects the
    ''' selected words, so one message has to cover every third person singular subject.
    ''' </summary>
    Public Sub SubjectivePronounThirdPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use third person subjective (pronoun is the subject of the sentence) here (i.e., he, she, it, who, or whoever)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' First person plural subject; we is the only form named in the text.
    ''' </summary>
    Public Sub SubjectivePronounFirstPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use first person subjective (pronoun is the subject of the sentence) here (i.e., we)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Same text as the singular second person callback, so a reader of the finished document
    ''' cannot tell which of the two buttons produced the comment.
    ''' </summary>
    Public Sub SubjectivePronounSecondPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use second person subjective (pronoun is the subject of the sentence) here (i.e., you)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Third person plural subject; they is the only example given, matching the single plural
    ''' form.
    ''' </summary>
    Public Sub SubjectivePronounThirdPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use third person subjective (pronoun is the subject of the sentence) here (i.e., they)."
        comment.Add(range, commentText)
    End Sub

    '**********************************Objective Pronouns*****************
    Public Sub ObjectivePronounFirstPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        ' The objective callbacks mirror the subjective group in person and number. They swap
        ' subject for object in the wording and give the object form in parentheses, here me.
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use first person objective (pronoun is the object of the sentence) here (i.e., me)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Identical text to ObjectivePronounSecondPersonplural, because you serves as the object in
    ''' both numbers.
    ''' </summary>
    Public Sub ObjectivePronounSecondPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use second person objective (pronoun is the object of the sentence) here (i.e., you)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Lists him, her, it, whom and whomever, so this one button serves every third person singular
    ''' object whatever the gender of the antecedent.
    ''' </summary>
    Public Sub ObjectivePronounThirdPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use third person objective (pronoun is the object of the sentence) here (i.e., him, her, it, whom, or whomever)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' First person plural object; the text gives us as the expected form.
    ''' </summary>
    Public Sub ObjectivePronounFirstPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use first person objective (pronoun is the object of the sentence) here (i.e., us)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Second person plural object; the sentence is the same as the one from the singular button.
    ''' </summary>
    Public Sub ObjectivePronounSecondPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use second person objective (pronoun is the object of the sentence) here (i.e., you)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Third person plural object; them is the only example given.
    ''' </summary>
    Public Sub ObjectivePronounThirdPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use third person objective (pronoun is the object of the sentence) here (i.e., them)."
        comment.Add(range, commentText)
    End Sub

    '**************************Adjective Pronoun*************************
    Public Sub PossessiveAdjectivFirstPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        ' The possessive adjective callbacks cover the form that stands before a noun (my, your,
        ' his). The possessive pronoun group further down covers the form that replaces the noun.
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a first person possessive pronoun as an adjective (describes the ownership of the object of the sentence) here (i.e., my)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Same sentence as PossessiveAdjectivSecondPersonplural, since your is used for both numbers.
    ''' </summary>
    Public Sub PossessiveAdjectivSecondPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a second person possessive pronoun as an adjective (describes the ownership of the object of the sentence) here (i.e., your)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Third person singular possessive adjective; the text lists his, her, its and whose so that a
    ''' single button covers every gender.
    ''' </summary>
    Public Sub PossessiveAdjectivThirdPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a third person possessive pronoun as an adjective (describes the ownership of the object of the sentence) here (i.e., his, her, its, or whose)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' First person plural possessive adjective; the example is our.
    ''' </summary>
    Public Sub PossessiveAdjectivFirstPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a first person possessive pronoun as an adjective (describes the ownership of the object of the sentence) here (i.e., our)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Matches the singular second person possessive adjective text word for word.
    ''' </summary>
    Public Sub PossessiveAdjectivSecondPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a second person possessive pronoun as an adjective (describes the ownership of the object of the sentence) here (i.e., your)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Third person plural possessive adjective; the example is their.
    ''' </summary>
    Public Sub PossessiveAdjectivThirdPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a third person possessive pronoun as an adjective (describes the ownership of the object of the sentence) here (i.e., their)."
        comment.Add(range, commentText)
    End Sub


    '******************************Possessive Pronoun**********************
    Public Sub PossessiveFirstPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        ' The possessive pronoun callbacks describe a pronoun that takes the place of both the
        ' possessive adjective and its noun. This one gives mine.
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a first person possessive pronoun (takes the place of the possessive adjective and noun) here (i.e., mine)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Second person singular possessive pronoun; its text is the same as that of the second person
    ''' plural callback below.
    ''' </summary>
    Public Sub PossessivePronounSecondPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a second person possessive pronoun (takes the place of the possessive adjective and noun) here (i.e., yours)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Third person singular possessive pronoun; the examples given are his and hers.
    ''' </summary>
    Public Sub PossessivePronounThirdPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a third person possessive pronoun (takes the place of the possessive adjective and noun) here (i.e., his, or hers)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' First person plural possessive pronoun, giving ours. Its parenthetical wording differs from
    ''' the other callbacks in this group, so a bulk edit of the shared phrase must treat this
    ''' string separately.
    ''' </summary>
    Public Sub PossessivePronounFirstPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a first person possessive pronoun (describes the ownership of the object of the sentence or prepositional phrase) here (i.e., ours)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Second person plural possessive pronoun; identical to the singular text, with yours as the
    ''' example.
    ''' </summary>
    Public Sub PossessivePronounSecondPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a second person possessive pronoun (takes the place of the possessive adjective and noun) here (i.e., yours)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Third person plural possessive pronoun; the example is theirs.
    ''' </summary>
    Public Sub PossessivePronounThirdPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a third person possessive pronoun (takes the place of the possessive adjective and noun) here (i.e., theirs)."
        comment.Add(range, commentText)
    End Sub


    '**************************Reflexive Pronoun***************
    Public Sub ReflexiveFirstPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        ' The reflexive callbacks share one lead sentence and one closing agreement sentence. They
        ' vary only in the subject and reflexive pair in the middle, here I-myself, so a wording
        ' change to the shared parts must be repeated in all eight strings.
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use reflexive pronouns when you want to emphasize that the subject of the sentence does an action to him- or herself. For first person singular use I-myself. The noun and pronoun should be in agreement."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Second person singular reflexive; the pair given is you-yourself.
    ''' </summary>
    Public Sub ReflexiveSecondPersonsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use reflexive pronouns when you want to emphasize that the subject of the sentence does an action to him- or herself. For second person singular use you-yourself. The noun and pronoun should be in agreement."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Third person singular reflexive is split into three buttons by gender. This one gives
    ''' he-himself.
    ''' </summary>
    Public Sub ReflexiveThirdPersonMasculinesingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use reflexive pronouns when you want to emphasize that the subject of the sentence does an action to him- or herself. For third person singular use he-himself. The noun and pronoun should be in agreement."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Feminine third person singular reflexive; the pair given is she-herself.
    ''' </summary>
    Public Sub ReflexiveThirdPersonFemininesingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use reflexive pronouns when you want to emphasize that the subject of the sentence does an action to him- or herself. For third person singular use she-herself. The noun and pronoun should be in agreement."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Third person singular reflexive for a non-personal antecedent, giving it-itself. The three
    ''' third person singular texts differ only in this pair.
    ''' </summary>
    Public Sub ReflexiveThirdPersonUnidentifiedsingular(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use reflexive pronouns when you want to emphasize that the subject of the sentence does an action to him- or herself. For third person singular use it-itself. The noun and pronoun should be in agreement."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' First person plural reflexive; the pair given is we-ourselves.
    ''' </summary>
    Public Sub ReflexiveFirstPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use reflexive pronouns when you want to emphasize that the subject of the sentence does an action to him- or herself. For first person plural use we-ourselves. The noun and pronoun should be in agreement."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Second person plural reflexive, giving you-yourselves. Unlike the other second person
    ''' groups, its text differs from the singular one because the reflexive form changes with
    ''' number.
    ''' </summary>
    Public Sub ReflexiveSecondPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use reflexive pronouns when you want to emphasize that the subject of the sentence does an action to him- or herself. For second person plural use you-yourselves. The noun and pronoun should be in agreement."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Third person plural reflexive; the pair given is they-themselves.
    ''' </summary>
    Public Sub ReflexiveThirdPersonplural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use reflexive pronouns when you want to emphasize that the subject of the sentence does an action to him- or herself. For third person plural use they-themselves. The noun and pronoun should be in agreement."
        comment.Add(range, commentText)
    End Sub
#End Region

#Region "SubjectVerbAgreement"
    Public Sub SubjectVerbAgreement(ByVal control As Microsoft.Office.Core.IRibbonControl)
        ' General subject-verb agreement note for when no more specific case applies. Its first
        ' sentence is repeated at the start of the interrupting-phrase callback, so changing it
        ' here does not change that text.
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The subject and verb of a sentence must agree in number (i.e., singular or plural). "
        comment.Add(range, commentText)
    End Sub

#Region "VerbsandAgreement"
    ''' <summary>
    ''' Extends the general agreement text with the interrupting-phrase case, where the verb has
    ''' been matched to a noun that sits between the subject and the verb.
    ''' </summary>
    Public Sub SubjectVerbAgreementINteruptingPhrase(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The subject and verb of a sentence must agree in number (i.e., singular or plural). Your verb agrees with the noun in the interrupting phrase rather than the subject of the sentence. Rewrite so that the subject and the verb of the sentence agree."
        comment.Add(range, commentText)
    End Sub
#End Region
#End Region

#Region "Subject"
    ''' <summary>
    ''' Lists the kinds of word or phrase that can act as a subject, each followed by an example in
    ''' parentheses.
    ''' </summary>
    Public Sub SubjectsSubjects(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The subject of a sentence must be a noun (e.g., student, I, or a verb with -ing added (e.g., learning), verb phrase (e.g., To err is human.), or clause (e.g., What I like is pizza.)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Explains that the complete subject includes the noun or pronoun together with all of its
    ''' descriptors.
    ''' </summary>
    Public Sub CompleteSubject(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The complete subject of a sentence includes the noun or pronoun and all of the descriptors of that noun."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Covers position: the subject usually comes before the main verb or verb phrase.
    ''' </summary>
    Public Sub SubjectsSubjectPosition(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The subject of a sentence typically appears prior to the main verb or verb phrase."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Covers compound subjects, meaning more than one noun joined by a conjunction.
    ''' </summary>
    Public Sub SubjectsCompoundSubjects(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "More than one noun can be joined by a conjunction (e.g., and) to form a compound subject."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Covers commands whose subject is implied rather than written out.
    ''' </summary>
    Public Sub SubjectsUnstatedSubjects(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Commands sometimes have an implied subject (i.e., the subject is not spelled out within the sentence). "
        comment.Add(range, commentText)
    End Sub


#End Region
#Region "Prepositions"
    ''' <summary>
    ''' General explanation of what a preposition links and what its phrase adds to the sentence.
    ''' </summary>
    Public Sub PrepPrepositions(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "A preposition is a word that links nouns and pronouns to other phrases in the sentence. These prepositional phrases provide further information (i.e., movement or position) about the subject and verb."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' States that nouns in prepositional phrases are never the subject. This is the rule behind
    ''' the interrupting-phrase agreement comment.
    ''' </summary>
    Public Sub PrepNounsinPrepositionalPhrases(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Nouns in prepositional phrases are never the subject of the sentence."
        comment.Add(range, commentText)
    End Sub

#End Region

#Region "Verbs"
    '**********************************VerBs***********************
    Public Sub ActionVerb(ByVal control As Microsoft.Office.Core.IRibbonControl)
        ' The verb callbacks name the kind of verb needed at the selection. This one asks for an
        ' action verb and, unlike most siblings, gives no example words.
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use an action verb (describes the action the subject performs) here."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Linking verb for a state of being; the text lists the forms of be (am, are, is, was, were).
    ''' </summary>
    Public Sub verbformsLinkingVerbstateofbeing(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use an linking verb (describes a state of being) here (i.e., am, are, is, was, or were)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Linking verb that joins the subject to descriptive words; the text lists sense and change
    ''' verbs such as seem, become and taste.
    ''' </summary>
    Public Sub verbformLinkingVerblinksubjectwithdescriptives(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a linking verb (link the subject to descriptive words) here (e.g., a form of act, appear, become, feel, get, look, remain, seem, smell, sound, or taste)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Helping verb that carries tense; the examples are forms of have.
    ''' </summary>
    Public Sub verbformHelpingVerbtense(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a helping verb that communicates tense here (e.g., have, had, has been, etc.)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Helping verb that forms a negative; the examples pair a helper with not.
    ''' </summary>
    Public Sub verbformHelpingVerbnegativestructure(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a helping verb that communicates negative structure here (e.g., do not, is not, are not, etc.)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Helping verb that forms a question; the text gives do, does and did.
    ''' </summary>
    Public Sub verbformHelpingVerbquestionstructure(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a helping verb that communicates question structure here (e.g., do, does, or did)."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Modal helping verb; the text groups its examples by meaning (ability, obligation,
    ''' possibility, advice).
    ''' </summary>
    Public Sub verbformModalVerbFormsPresent(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use a modal helping verb (indicates ability (e.g., can), obligation (e.g., must), possibility (e.g., may, might, or could), or advice (e.g., should)) here."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Infinitive after a verb. The single quotes around to are ordinary characters inside the
    ''' double-quoted Visual Basic string, so they appear in the comment as typed.
    ''' </summary>
    Public Sub Iverbformnfinitives(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Use an infinitive (i.e., 'to' plus a bare form of the verb) following this verb."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Gerund after a verb; the text asks for a second verb ending in -ing.
    ''' </summary>
    Public Sub verbformGerunds(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "This verb should be followed by a second verb with -ing added. "
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Verb as the object of a preposition that directly follows another verb; the text asks for
    ''' the -ing form.
    ''' </summary>
    Public Sub verbformPrepositions(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "If the object of a preposition is a verb and that preposition immediately follows a verb add -ing to the prepositional verb."
        comment.Add(range, commentText)
    End Sub
#End Region

#Region "CommonComments"
    Public Sub Flow(ByVal control As Microsoft.Office.Core.IRibbonControl)
        ' The common comments are general writing remarks rather than grammar rules. This one
        ' flags choppy flow and asks for a rewrite.
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "This passage is choppy. Rewrite to improve the flow for clarity."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Flags the selection as unclear and asks the writer to make the intended meaning plain.
    ''' </summary>
    Public Sub SentenceUnclear(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "Unclear. Rewrite so that your intended meaning is more apparent to the reader."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Flags the selection as filler that adds length without adding enough value.
    ''' </summary>
    Public Sub Filler(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "The selected text is filler that adds to the length of your paper without adding sufficient value. Remove it and/or rewrite this portion of your paper."
        comment.Add(range, commentText)
    End Sub
    ''' <summary>
    ''' Flags the selection as repeating a point already made.
    ''' </summary>
    Public Sub Redundant(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim comment As Word.Comments = applicationObject.Selection.Comments
        Dim range As Word.Range = applicationObject.Selection.Range
        Dim commentText As Object = "This text is repetitive, as you have previously made this point."
        comment.Add(range, commentText)
    End Sub
#End Region


#End Region

End Class
