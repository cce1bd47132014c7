Option Strict Off
Option Explicit On

Imports System
Imports Extensibility
Imports Microsoft.Office.Core
Imports CustomComments '' Custom object
Imports CW = Microsoft.Office.Interop.Word

Imports System.Runtime.InteropServices

Partial Public Class ConnectCW41
    Implements Extensibility.IDTExtensibility2
    Implements Microsoft.Office.Core.IRibbonExtensibility
    Implements CustomComments.IComments

#Region "Singular"


    ''' <summary>
    ''' Ribbon onAction callbacks are bound by method name and need exactly one IRibbonControl
    ''' parameter. Renaming any Sub in this class, or changing its signature, detaches the button
    ''' that names it. The control argument is never read, because each button has its own handler
    ''' with its own fixed text.
    ''' </summary>
    Public Sub Singularnothe(ByVal control As IRibbonControl)
        ' Comments.Add anchors a new comment to the range of the current selection. Every click
        ' adds another one, with no check for an existing comment, so clicking twice on the same
        ' text leaves two identical comments. Nothing here catches errors from Word, so a failure
        ' in Selection or Comments.Add propagates out of the callback.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Do not use ''the'' when referring to certain types of things (I am going to play baseball rather than I am going to play THE baseball).")
    End Sub

    Public Sub Singularmuch(ByVal control As IRibbonControl)
        ' Inside a Visual Basic string only a double quote is escaped by doubling. The paired
        ' apostrophes in this and every other message are two literal characters, and they reach
        ' Word exactly as typed, as do any trailing spaces.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use ''much'' with noncount nouns (e.g., much money).")
    End Sub

    ''' <summary>
    ''' Every handler reads applicationObject.Selection twice, once for its Comments collection and
    ''' once for its Range, and passes only that range and a fixed string. The comment therefore
    ''' covers exactly the text that was selected at the moment of the click.
    ''' </summary>
    Public Sub Singularlittle(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use ''little'' with noncount nouns (e.g., little education).")
    End Sub

    ''' <summary>
    ''' Comments.Add returns the new Comment object, and none of these handlers keeps it, so they
    ''' cannot later edit or remove a comment they made. Word itself fills in the author and
    ''' initials from its user settings.
    ''' </summary>
    Public Sub Singularthis(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use ''this'' in front of singular nouns that are close in proximity (time or space) to the speaker. ")
    End Sub

    ''' <summary>
    ''' Singularthis and Singularthat differ only in close versus distant. Pluralthese and
    ''' Pluralthose repeat both sentences with plural in place of singular, so a change to one of
    ''' the four usually belongs in all four.
    ''' </summary>
    Public Sub Singularthat(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use ''that'' in front of singular nouns that are distant in proximity (time or space) to the speaker. ")
    End Sub

#End Region

#Region "Plurals"
    ''' <summary>
    ''' These handlers are the count-noun counterparts of the Singular region: many pairs with much,
    ''' few with little, these with this, and those with that. Keep the wording of each pair
    ''' parallel when either side is edited.
    ''' </summary>
    Public Sub PluralPlural(ByVal control As IRibbonControl)
        ' Unlike the other Plurals messages, this one names no word and no rule. It only says the
        ' selected word should be plural and leaves the specific reason to the Pluralizations
        ' buttons.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The word should be plural.")
    End Sub

    Public Sub Pluralmany(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use ''many'' with count nouns (e.g., many dogs).")
    End Sub

    ''' <summary>
    ''' None of the handlers looks at the selected text. Selecting less in "less reasons" and
    ''' clicking here adds the few rule beside it, but the same text is added whatever the selection
    ''' holds.
    ''' </summary>
    Public Sub Pluralfew(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use ''few'' with count nouns (e.g., few reasons).")
    End Sub

    Public Sub Pluralthese(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use ''these'' in front of plural nouns that are close in proximity (time or space) to the speaker. ")
    End Sub

    Public Sub Pluralthose(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use ''those'' in front of plural nouns that are distant in proximity (time or space) to the speaker. ")
    End Sub
#End Region

#Region "Pluralizations"
    ''' <summary>
    ''' Addes states its rule without qualification. Every handler from Endinforfeves through
    ''' PluralSameSame opens with "For some nouns", which marks its spelling rule as holding only
    ''' for part of the nouns with that ending.
    ''' </summary>
    Public Sub Addes(ByVal control As IRibbonControl)
        ' Example: with boxs selected, this attaches the five-ending rule and points the writer to
        ' boxes. The list of endings is only text for the reader, and nothing checks that the
        ' selected word ends in one of them.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Add -es to create the plural form of nouns that end in -s, -x, -ch, -sh, or -z.")
    End Sub

    Public Sub Endinforfeves(ByVal control As IRibbonControl)
        ' Example: with wolfs selected, the comment tells the writer to drop -f and add -ves,
        ' which gives wolves.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "For some nouns that end in -f or -fe remove the ending (-f or -fe) and add -ves to create the plural form of the word.")
    End Sub

    Public Sub Endinoes(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "For some nouns that end in -o, you have to add -es to create the plural form of the word.")
    End Sub

    ''' <summary>
    ''' Endinixorex, Endinises, Endinusi, Endinuma and Endinona share the wording "remove the ending
    ''' and add", and only the ending and the replacement change. Endinforfeves names its endings in
    ''' parentheses instead, and Endinae adds a letter without removing one.
    ''' </summary>
    Public Sub Endinixorex(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "For some nouns that end in -ix or -ex remove the ending and add -ices to create the plural form of the word.")
    End Sub

    Public Sub Endinises(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "For some nouns that end in -is remove the ending and add -es to create the plural form of the word.")
    End Sub

    Public Sub Endinae(ByVal control As IRibbonControl)
        ' Example: formula plus e gives formulae.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "For some nouns that end in -a add an e to create the plural form of the word.")
    End Sub

    Public Sub Endinusi(ByVal control As IRibbonControl)
        ' Example: cactus loses -us and gains -i, giving cacti.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "For some nouns that end in -us remove the ending and add -i to create the plural form of the word.")
    End Sub

    Public Sub Endinuma(ByVal control As IRibbonControl)
        ' Example: datum loses -um and gains -a, giving data.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "For some nouns that end in -um remove the ending and add -a to create the plural form of the word.")
    End Sub

    Public Sub Endinona(ByVal control As IRibbonControl)
        ' Example: criterion loses -on and gains -a, giving criteria.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "For some nouns that end in -on remove the ending and add -a to create the plural form of the word.")
    End Sub

    Public Sub PluralNounSound(ByVal control As IRibbonControl)
        ' This covers plurals such as foot to feet, where a sound inside the word changes and none
        ' of the suffix rules above applies.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "For some nouns, you have to change the noun sound to create the plural form of the word.")
    End Sub

    Public Sub PluralSameSame(ByVal control As IRibbonControl)
        ' Example: sheep, where one sheep and two sheep share a form, so the writer should add no
        ' ending.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "For some nouns, the plural form and the singular form are identical.")
    End Sub

    Public Sub PluralOnlyPlural(ByVal control As IRibbonControl)
        ' Example: scissors, which has no singular form to fall back on.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Some nouns only occur in the plural form.")
    End Sub

    Public Sub PluralNoncountNouns(ByVal control As IRibbonControl)
        ' Example: information takes no s, but types or amounts of it can be counted. This matches
        ' the much and little messages in the Singular region, which also speak of noncount nouns.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Noncount (abstract) nouns must be referred to in types, varieties, or amounts to use the plural form.")
    End Sub

    ''' <summary>
    ''' Posessive asks for the possessive form, and NoApostrphe below covers the opposite case of an
    ''' apostrophe that should not be there. Keep their messages from contradicting each other.
    ''' </summary>
    Public Sub Posessive(ByVal control As IRibbonControl)
        ' #Region blocks only group code in the editor. Posessive sitting under Pluralizations
        ' instead of ApostropheUse therefore changes nothing about how Word finds or runs it, so
        ' it can be moved as long as its name stays.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use the possessive noun form.")
    End Sub

#End Region

#Region "ApostropheUse"
    Public Sub NoApostrphe(ByVal control As IRibbonControl)
        ' Example: in "two dog's barked", the comment on dog's says an apostrophe marks
        ' possession, which points the writer to dogs.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "An apostrophe is used to make a word possessive; this word should not have an apostrophe.")
    End Sub


#End Region

#Region "Homophones"
    Public Sub ThereTheirTheyre(ByVal control As IRibbonControl)
        ' The apostrophe in They're and the single marks around "they are" are one character each.
        ' Only the doubled pairs stand in for quotation marks around the words being compared.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''There'' refers to a place or direction (there was a dog crossing the road). ''Their'' is a plural possessive pronoun. ''They're'' is the contraction for 'they are'.")
    End Sub

    Public Sub WhosWhose(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Who's'' is the contraction for who is. ''Whose'' is possessive that permits the reference to things as well as people.")
    End Sub

    Public Sub YoureYour(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''You're'' is the contraction for you are. ''Your'' is the possessive form of you.")
    End Sub

    ''' <summary>
    ''' One button explains all three spellings in one comment, so the user does not need to know
    ''' which spelling was wrong before clicking.
    ''' </summary>
    Public Sub ItsItsIts(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''It's'' means it is. '' Its'' is a possessive pronoun, like my or hers. '' Its''' is not a word.")
    End Sub

    Public Sub AffectEffect(ByVal control As IRibbonControl)
        ' The message hedges with "Most of the time" and "Exceptions are rare" rather than stating
        ' a strict rule.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Most of the time, ''affect'' is a verb and ''effect'' is a noun. Exceptions are rare.")
    End Sub

    Public Sub CanCould(ByVal control As IRibbonControl)
        ' CanCould and CanMay both describe can as expressing confidence of ability. Keep that
        ' clause matching in both, since a writer may see both comments in one document.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Could'' is used to express uncertainty of ability or commitment. ''Can'' is used to express confidence of ability. ")
    End Sub

    Public Sub CanMay(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Can'' is used to express confidence of ability or in casual language a request for permission. ''May'' is used to express the probability of ability or event or a request for permission in formal writing. ")
    End Sub

    Public Sub WhoThatWhich(ByVal control As IRibbonControl)
        ' WhoThatWhich chooses by what is referred to, a person or a thing. WhoWhom below chooses
        ' by the grammatical role of a person, so one sentence can call for both comments.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Who'' refers to a person, ''that'' and ''which'' refer to an animal or a thing.")
    End Sub

    Public Sub WhoWhom(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Whom'' is used when the sentence refers to a person as a him or her (e.g., object of a preposition or a transitive verb), ''who'' is used when the sentence refers to a person as a he or she (i.e., everywhere you do not use ''whom.''")
    End Sub
    Public Sub Alot(ByVal control As IRibbonControl)
        ' The message begins "This is two words", so it reads correctly only when the misspelled
        ' word itself was selected. The handler adds it whatever the selection contains.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "This is two words, not one (a lot).")
    End Sub

    Public Sub AlreadyAllReady(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Already'' refers to time (e.g., I already cleaned my room); ''all ready'' is an indication of preparation (The students are all ready for the exam). ")
    End Sub

    Public Sub AlrightAllRight(ByVal control As IRibbonControl)
        ' Like ItsItsIts, this message declares one spelling not a word instead of giving it a
        ' meaning.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''All right'' means adequate or satisfactory. ''Alright'' is not a word.")
    End Sub

    Public Sub AnyoneAnyOne(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Anyone'' is a singular pronoun that is typically used to ascribe an action or characteristic to all people (e.g., anyone would have opened that door). ''Any one'' is a more dramatic version of any that refers to a person or group.")
    End Sub

    Public Sub CapitalCapitol(ByVal control As IRibbonControl)
        ' The Raleigh example is fixed text. SiteSightCite also uses capitol in its example, in
        ' the building sense defined here.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Capital'' refers to the seat of government (Raleigh is the capital of North Carolina). ''Capitol'' is used to refer to the building where legislators meet.")
    End Sub

    Public Sub ComplimentComplement(ByVal control As IRibbonControl)
        ' Visual Basic strings have no backslash escapes, so something\someone appears in the Word
        ' comment with a literal backslash.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Compliment'' means to praise (verb) or is a positive remark (noun). ''Complement'' means to complete or to add to in a different way (verb) or something\someone that completes or adds to in a different way (noun).")
    End Sub

    Public Sub DiscreetDiscrete(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Discreet'' means prudent or circumspect. ''Discrete'' means separate or distinct.")
    End Sub

    Public Sub egie(ByVal control As IRibbonControl)
        ' Both abbreviations are explained in one comment: citing an example for e.g., and
        ' restating more specifically for i.e.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use ''e.g.'' to clarify a preceding statement by citing an example. Use ''i.e.'' to clarify a preceding statement by expanding or restating the statement more specifically.")
    End Sub

    Public Sub ElicitIllicit(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Elicit'' is a verb that means to draw out or encourage a response. ''Illicit'' is an adjective that means illegal, inappropriate, or immoral. ")
    End Sub

    Public Sub IngeniousIngeneous(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Ingenious'' means clever, intelligent, creative. ''Ingenuous'' means simple, innocent, or unsuspecting.")
    End Sub

    Public Sub LoseLoose(ByVal control As IRibbonControl)
        ' Same literal backslash as in ComplimentComplement.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "To ''lose'' something is to misplace it (e.g., keys) or have it taken away (e.g., privileges). ''Loose'' is used to communicate something\someone is completely free.")
    End Sub

    Public Sub PeakPeekPique(ByVal control As IRibbonControl)
        ' Three homophones share one button and one comment, as in SiteSightCite and
        ' ThereTheirTheyre.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Peak'' is an apex. ''Peek'' is a quick glance. ''Pique'' means to arouse interest or agitation.")
    End Sub

    Public Sub PrincipalPrinciple(ByVal control As IRibbonControl)
        ' The message defines principle before principal, the reverse of the order in the handler
        ' name.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "A ''principle'' is a rule of legal, moral, or natural origin. A ''principal'' is a person in a position of authority, such as the head of an elementary school.")
    End Sub

    Public Sub SiteSightCite(ByVal control As IRibbonControl)
        ' Cite is defined in both its noun and verb senses, so the comment fits the word used
        ' either way.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "''Site'' is a place or website. ''Sight'' is a noun that refers to the capability of seeing, a device to aid the eye, or something worth seeing (the capitol is a sight worth seeing). ''Cite'' refers to the source of information (noun) or to refer to the source of information (verb).")
    End Sub

    Public Sub TenantTenet(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "A ''tenant'' is a person or organization that occupies a property rented from a landlord. A ''tenet'' is a principle or belief, such as in a religion.")
    End Sub

    Public Sub ThenThan(ByVal control As IRibbonControl)
        ' Unlike the other homophone messages, this one opens by naming the error, "Improper use
        ' of then or than", before it defines each word.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Improper use of then or than. ''Then'' is related to time. ''Than'' is used to make comparative statements.")
    End Sub
#End Region

#Region "Pronouns"
    ''' <summary>
    ''' The PronounAgreement handlers differ mainly in the example pronoun given in parentheses and
    ''' in whether the antecedent is singular or plural. When wiring a button, choose the handler by
    ''' its message text rather than by its name.
    ''' </summary>
    Public Sub PronounAgreement1(ByVal control As IRibbonControl)
        ' This is the most general agreement message and names both number and gender. The
        ' handlers below each narrow it to one kind of antecedent and, in most cases, an example
        ' pronoun.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Pronouns are used to replace nouns and should agree with all other words in the sentence both in number and in gender.")
    End Sub

    Public Sub PronounAgreementIndefiniteAntecedent(ByVal control As IRibbonControl)
        ' It names indefinite antecedents without saying singular or plural, so it fits either
        ' case when no example pronoun is wanted.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use indefinite pronouns when referring to indefinite antecedent noun(s). The noun and pronoun should be in agreement.")
    End Sub

    Public Sub PronounAgreementsheorhe(ByVal control As IRibbonControl)
        ' Example: for "Everyone said they would come", this message suggests she or he.
        ' PronounAgreementhimorher gives the object pair him or her for the same rule.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use indefinite pronouns when referring to a singular indefinite antecedent nouns (e.g., she or he). The noun and pronoun should be in agreement.")
    End Sub

    Public Sub PronounAgreementhimorher(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use indefinite pronouns when referring to a singular indefinite antecedent nouns (e.g., him or her). The noun and pronoun should be in agreement.")
    End Sub

    ''' <summary>
    ''' This differs from PronounAgreementitplural only in saying singular instead of plural; both
    ''' use it as the example pronoun.
    ''' </summary>
    Public Sub PronounAgreementitsingular(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use indefinite pronouns when referring to a singular indefinite antecedent nouns (e.g., it). The noun and pronoun should be in agreement.")
    End Sub

    ''' <summary>
    ''' The message here concerns plural indefinite antecedents, the same wording
    ''' PronounAgreementthey, PronounAgreementtheir and PronounAgreementitplural extend with an
    ''' example.
    ''' </summary>
    Public Sub PronounAgreementUnclearAntecedent(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use indefinite pronouns when referring to plural indefinite antecedent nouns. The noun and pronoun should be in agreement.")
    End Sub

    Public Sub PronounAgreementthey(ByVal control As IRibbonControl)
        ' The they, their and it plural handlers use one sentence and differ only inside the
        ' parentheses. Example: for "The players packed its bags", PronounAgreementtheir points to
        ' their.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use indefinite pronouns when referring to plural indefinite antecedent nouns (e.g., they). The noun and pronoun should be in agreement.")
    End Sub

    Public Sub PronounAgreementtheir(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use indefinite pronouns when referring to plural indefinite antecedent nouns (e.g., their or them). The noun and pronoun should be in agreement.")
    End Sub

    Public Sub PronounAgreementitplural(ByVal control As IRibbonControl)
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "Use indefinite pronouns when referring to plural indefinite antecedent nouns (e.g., it). The noun and pronoun should be in agreement.")
    End Sub

    ''' <summary>
    ''' The three gender handlers differ only in which gender the pronoun has and which kind of noun
    ''' it refers to. Their closing sentence is shared with the agreement handlers above, so edit it
    ''' in all of them together.
    ''' </summary>
    Public Sub PronounisFemininemasculine(ByVal control As IRibbonControl)
        ' Example: for "The king lost her crown", this feminine-to-masculine message applies.
        ' PronounisMasculinefeminine covers the reverse case.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The pronoun is feminine and refers to a masculine noun. The noun and pronoun should be in agreement.")
    End Sub

    Public Sub PronounisFeminineindefinite(ByVal control As IRibbonControl)
        ' Among the three gender handlers, only the feminine pronoun has an indefinite-noun case;
        ' there is no masculine counterpart of this message.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The pronoun is feminine and refers to a indefinite noun. The noun and pronoun should be in agreement.")
    End Sub

    Public Sub PronounisMasculinefeminine(ByVal control As IRibbonControl)
        ' Example: for "The queen raised his hand", this message applies. It mirrors
        ' PronounisFemininemasculine.
        applicationObject.Selection.Comments.Add(applicationObject.Selection.Range, "The pronoun is masculine and refers to a feminine noun. The noun and pronoun should be in agreement.")
    End Sub

#End Region


End Class
