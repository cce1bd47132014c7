' Attaches fixed reviewer feedback to whatever is selected in the active Word document. The
' feedback covers abbreviations, the layout of a bibliography, the ordering of its entries and
' faults in single reference entries. Every public sub here has the ribbon button callback shape,
' taking the clicked IRibbonControl, and all follow one path: read the Selection of the shared
' applicationObject field, take its Comments collection and its Range, then call Comments.Add with
' a hard-coded message. No sub returns a value or keeps state of its own, so they can run in any
' order and any number of times.
Imports Microsoft.Office.Core
Imports CustomComments

Partial Public Class ConnectCW41
    Implements Extensibility.IDTExtensibility2, IRibbonExtensibility, IComments

#Region " References "
#Region " Common Abbreviations "

    ''' <summary>
    ''' Ribbon callbacks are matched by name and by this single IRibbonControl parameter, so
    ''' renaming the sub or changing its parameter list would disconnect any ribbon control bound to
    ''' it. The message asks for abbreviations to be spelled out unless the dictionary lists them as
    ''' words.
    ''' </summary>
    Public Sub CommonAbbreviations(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        ' The Comments collection of the selection is only the object on which Add is called; the
        ' new comment is placed by the Range argument, not by which comments the selection already
        ' holds.
        oComments = applicationObject.Selection.Comments
        ' The anchor is the selection's own range, so if the user has highlighted three words, the
        ' comment covers exactly those three words.
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        ' The literal pieces joined with & form one paragraph of comment text; the trailing space
        ' in each piece is what keeps words apart at the joins.
        oComments.Add(setRange, _
                      "Abbreviations must fully be explained with the exception of those that are " & _
                      "found as words in the dictionary.")
    End Sub

    ''' <summary>
    ''' Feedback for a sentence that opens with an abbreviation: write the word out and capitalize
    ''' each part of the written form, as the hyphenated example in the text shows.
    ''' </summary>
    Public Sub AbbBeginningaSentence(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        ' Each call adds a new comment, so pressing the same button twice on one selection leaves
        ' two identical comments on that range.
        oComments.Add(setRange, _
                      "When beginning a sentence, always use the written form (as opposed to an " & _
                      "abbreviated form) of a word. When writing out the written word of the " & _
                      "abbreviation at the beginning of a sentence the first letter should be " & _
                      "capitalized in every part of the replacing word (e.g., S-Adenylyl).")
    End Sub

    ''' <summary>
    ''' Latin abbreviations are allowed inside parentheses but are to be written out in running
    ''' text; the advice is spread over three joined literals.
    ''' </summary>
    Public Sub LatinAbbreviations(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "Latin abbreviations are acceptable for use within parenthetical notation in a " & _
                      "paper, but in text, Latin abbreviations are typically not be used and should " & _
                      "be written out so as not to take away from the professional manner of the writing.")
    End Sub

    ''' <summary>
    ''' Plural abbreviations take a plain S and no apostrophe; the text ends with its own label
    ''' after the word abbreviation, kept as it stands.
    ''' </summary>
    Public Sub AbbPlural(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "When using the plural form of an abbreviation, do not use an apostrophe; " & _
                      "only add an S (not in italics) to the end of the abbreviation M330.")
    End Sub

    ''' <summary>
    ''' The one-line message in the abbreviation group; it is a single literal, so there is no
    ''' joining to keep spaced.
    ''' </summary>
    Public Sub OverUnderUse(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "Avoid overuse or underuse of abbreviations.")
    End Sub

    ''' <summary>
    ''' Units may be abbreviated or shown as symbols only right after a numeric value; anywhere else
    ''' the message asks for them to be written out.
    ''' </summary>
    Public Sub ScientificUnitofMeasurement(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "If a scientific unit of measurement is used following a numerical value, " & _
                      "then abbreviations and symbols can be used; otherwise the units of " & _
                      "measurements should be written out.")
    End Sub

    ''' <summary>
    ''' Closes the abbreviation group by telling the writer to spell a term out at its first
    ''' appearance, whatever any journal accepts.
    ''' </summary>
    Public Sub CommonJournalAbbreviations(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "The best rule of thumb is to assume that the reader is not familiar with the " & _
                      "abbreviation and to write the word out the first time it appears, regardless " & _
                      "of what scientific journal recognizes it.")
    End Sub
#End Region
#Region " References Page "

    ''' <summary>
    ''' The reference page group starts here. Its messages speak about the bibliography as a whole,
    ''' beginning with the rule that it starts on its own page.
    ''' </summary>
    Public Sub RefNewPage(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "The bibliography typically starts on a separate page.")
    End Sub

    ''' <summary>
    ''' Asks for a bibliography heading that matches the writing style the assignment requires; the
    ''' text names no particular style.
    ''' </summary>
    Public Sub RefHeading(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "The bibliography should have a heading consistent with the writing style " & _
                      "required for the assignment.")
    End Sub

    ''' <summary>
    ''' Flags a bibliography that lacks hanging indent format; the comment is anchored to the
    ''' selected range, whatever part of the page that is.
    ''' </summary>
    Public Sub HangingIndent(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "The bibliography should be in hanging indent format.")
    End Sub

    ''' <summary>
    ''' Flags line spacing; like its neighbours it carries a fixed sentence and reads nothing from
    ''' the document beyond the selection.
    ''' </summary>
    Public Sub RefDoubleSpace(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "The bibliography should be double-spaced.")
    End Sub

    ''' <summary>
    ''' For an entry with no matching citation in the paper. The message gives two likely causes,
    ''' oversight or an incomplete author list, and its joined pieces place the space at the start
    ''' of each new piece instead of at the end of the previous one.
    ''' </summary>
    Public Sub RefReferenceMismatch(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "This reference does not have a corresponding citation in your paper." & _
                      " This may be due to oversight or you may have not included all of the" & _
                      " authors in the citation or reference listing.")
    End Sub

    ''' <summary>
    ''' Balances the list length: enough references to support the research, but not a tediously
    ''' long list.
    ''' </summary>
    Public Sub RefReferenceDetails(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "The references should be sufficient to back up the research but do not need to be " & _
                      "tedious and unnecessarily lengthy.")
    End Sub

    ''' <summary>
    ''' The only message in this file that praises rather than corrects; it is added the same way as
    ''' the others.
    ''' </summary>
    Public Sub RefGreatReferencePage(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "Great reference page!")
    End Sub
#End Region
#Region " Ordering Of Bibliography "

    ''' <summary>
    ''' The ordering group starts here, with the base rule that entries sort alphabetically by last
    ''' name, letter by letter.
    ''' </summary>
    Public Sub Alphabetical(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "The order of the bibliography should be alphabetical by last name, letter by letter.")
    End Sub

    ''' <summary>
    ''' Tie-break for several works by the same author or authors: order them by year, earliest
    ''' first.
    ''' </summary>
    Public Sub SameAuthor(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "If there are multiple works by the same author(s), then order by year from " & _
                      "earliest to latest.")
    End Sub

    ''' <summary>
    ''' Tie-break for one author on their own and with coauthors: the single-author entry comes
    ''' first.
    ''' </summary>
    Public Sub SameAuthorwithCoauthors(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "Entries with one author should come before entries with that same author and multiple " & _
                      "other authors.")
    End Sub

    ''' <summary>
    ''' Tie-break for the same authors in the same year: sort by the first significant word of the
    ''' title, or by series order when the works form a series.
    ''' </summary>
    Public Sub SameAuthorsSameYear(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "Works published in the same year by the same authors are arranged alphabetically by " & _
                      "the first significant word in the title. If the works are a part of a series they are " & _
                      "arranged in the order of the series.")
    End Sub

    ''' <summary>
    ''' Entries with no author sort by the first significant word of their title.
    ''' </summary>
    Public Sub RefNoAuthor(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "Works with no author should be alphabetized by the first significant word in the title.")
    End Sub

    ''' <summary>
    ''' An organization named as author sorts by the first significant word of its name, which
    ''' parallels the title rule in the sub above.
    ''' </summary>
    Public Sub OrganizationAuthor(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "Work with an organization listed as the author should be placed in alphabetical order " & _
                      "by the first significant word in the organization name.")
    End Sub
#End Region
#Region " Comments By Reference "
    ''' <summary>
    ''' The group for single reference entries starts here; each message concerns the one entry
    ''' under the selection rather than the whole list, beginning with an unsuitable source.
    ''' </summary>
    Public Sub RefSourceInappropriate(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "This source is not appropriate for this paper.")
    End Sub

    ''' <summary>
    ''' A general note that punctuation is missing; it does not point to which mark, so the selected
    ''' range is what shows the writer where.
    ''' </summary>
    Public Sub RefPunctuation(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "Appropriate punctuation is missing in this reference.")
    End Sub

    ''' <summary>
    ''' The surname-first rule is made conditional on the bibliography being in alphabetical order.
    ''' </summary>
    Public Sub RefAuthorName(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "If the bibliography is ordered alphabetically, the surname of the author should " & _
                      "appear first in the entry.")
    End Sub

    ''' <summary>
    ''' Asks for every author to be named in the entry rather than only some of them.
    ''' </summary>
    Public Sub RefMultipleAuthors(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "All authors are typically included in the reference.")
    End Sub

    ''' <summary>
    ''' Pairs with OrganizationAuthor above: that one covers sort position, this one asks for the
    ''' organization's full name in the entry.
    ''' </summary>
    Public Sub RefOrganizationAuthor(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "When an organization is the author, be sure to include the full name " & _
                      "of the organization.")
    End Sub

    ''' <summary>
    ''' Differs from RefNoAuthor only in subject: that message covers where the entry sorts, this
    ''' one says the title moves into the author position.
    ''' </summary>
    Public Sub RefRefNoAuthor(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "In works with no author, the title takes the author position.")
    End Sub

    ''' <summary>
    ''' Editors replace the author only for a whole edited book; the text excludes a chapter in an
    ''' edited book, which RefEditorName below covers.
    ''' </summary>
    Public Sub RefAuthorEditors(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "When referencing an edited book (not a chapter in an edited book) the editors " & _
                      "of the book should take the place of the author name.")
    End Sub

    ''' <summary>
    ''' Gives two example phrasings inside the text for placing editor names right after the chapter
    ''' title.
    ''' </summary>
    Public Sub RefEditorName(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "When referencing an edited book the editors should be included immediately following " & _
                      "the chapter title (e.g., In A. B. Kennedy (Ed.), Title of Work Goes Here or " & _
                      "Edited by A. B. Kennedy (Ed.), Title of Work Goes Here).")
    End Sub

    Public Sub RefDate(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "The publication date should be included in the reference. If there is no date, " & _
                      "just place n.d. in place of the publication date.")
    End Sub

    ''' <summary>
    ''' The online-source rule applies only when no doi is available, which links it to the two DOI
    ''' subs that follow.
    ''' </summary>
    Public Sub OnlineSources(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "Online sources should always contain 'Retrieved from' and a URL at the end of " & _
                      "the reference if no doi is available.")
    End Sub

    ''' <summary>
    ''' Asks for the doi whenever one is available; the sub is named DOI while the message writes
    ''' the label in lower case.
    ''' </summary>
    Public Sub DOI(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "All sources should include the doi if available.")
    End Sub

    ''' <summary>
    ''' Restates the label rule that the earlier messages already follow: doi in lower case.
    ''' </summary>
    Public Sub DOIFormat(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "The DOI label should be in all lower case (e.g., doi).")
    End Sub

    ''' <summary>
    ''' Electronic versions of print books: the version goes in brackets right after the title,
    ''' inside the title's closing period.
    ''' </summary>
    Public Sub PrintBooks(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "For electronic version of print books the version should be indicated in brackets " & _
                      "immediately following the title inside the period of the title element.")
    End Sub

    ''' <summary>
    ''' E-book URLs should lead straight to the book. The sub is named URL, and ribbon callbacks are
    ''' found by that name, so it has to stay unique among the methods of this class.
    ''' </summary>
    Public Sub URL(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "The URL for electronic books should link directly to the book.")
    End Sub

    ''' <summary>
    ''' The fallback when a journal, magazine or newspaper article has no DOI: use the publication's
    ''' URL after the fixed phrase quoted in the text, which is the last message the file adds.
    ''' </summary>
    Public Sub NoDOIforArticle(ByVal control As Microsoft.Office.Core.IRibbonControl)
        Dim oComments As Microsoft.Office.Interop.Word.Comments
        oComments = applicationObject.Selection.Comments
        Dim setRange As Microsoft.Office.Interop.Word.Range = applicationObject.Selection.Range
        oComments.Add(setRange, _
                      "When no DOI is available for electronically obtained journal, magazine, or " & _
                      "newspaper articles the URL for the journal, magazine, or newspaper should be " & _
                      "used in lieu of the doi preceded by the words 'Retrieved from: '.")
    End Sub
#End Region
#End Region

End Class
