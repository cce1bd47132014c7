' Adds fixed reviewer-feedback comments to the active Word document. Each public Sub takes an
' IRibbonControl, which is the shape of an Office ribbon button callback, and each one attaches a
' single hard-coded message to the range of the application's current selection. Every handler
' takes the same two steps: it reads applicationObject.Selection to get a Comments collection,
' then calls Add with Selection.Range and its message. The only state the handlers share is
' applicationObject, which must be set before any handler runs, or the first member access fails.
' No handler reads its control argument, returns a value or inspects the selected text, and
' several handlers repeat the text of others.
Imports Extensibility
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Core
Imports Word = Microsoft.Office.Interop.Word
Imports CustomComments

Partial Public Class ConnectCW41
    Implements IDTExtensibility2, IRibbonExtensibility, IComments

#Region "Private Members"
#End Region

    ''' <summary>
    ''' Flags a citation that has no matching reference entry. Because the control argument is never
    ''' read, the result does not depend on which ribbon control raised the call, only on the
    ''' current selection.
    ''' </summary>
    Sub CitationMismatch(ByVal control As IRibbonControl)
        ' This is the comments collection of the current selection and
        ' is only used to reach Add. Existing comments in the selection are neither read nor
        ' changed.
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        ' Selection.Range is read at the moment of the call, so the comment is anchored to
        ' whatever the user has selected then. The Comment object returned by Add is discarded, so
        ' this class keeps no handle to the comment it creates.
        docComments.Add(applicationObject.Selection.Range, "This citation does not have a corresponding entry on the reference page. This may be due to oversight or you may not have included all of the authors in the citation or reference listing.")
    End Sub

    ''' <summary>
    ''' Gives the citation form for sources with no known author or for legal material. The message
    ''' is the same every time, whatever text is selected.
    ''' </summary>
    Sub UnknownAuthor(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "For a work that has an unknown author or a reference that is legal material, cite in text the short form of the title and the year of publication.")
    End Sub

    ''' <summary>
    ''' Sends footnote guidance as three sentences in one literal. Add takes a single string, so
    ''' Word shows the whole text as one comment body.
    ''' </summary>
    Sub Footnotes(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Footnotes are used to strengthen the text and should not be overly elaborate or express any unnecessary information. A footnote should relay one simple thought not several complex thoughts. When a footnote is numbered it is typically relaying information about sources within the text.")
    End Sub

    ''' <summary>
    ''' Despite its name, this handler's text is about the parts a direct quote's citation needs:
    ''' author, year, and a page or paragraph number.
    ''' </summary>
    Sub Required(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "When quoting another work within the paper include author, year, and page citation or paragraph number.")
    End Sub

    ''' <summary>
    ''' Says how an in-text quotation should fit into the sentence and that it needs double
    ''' quotation marks.
    ''' </summary>
    Sub InTextQuotations(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "An in-text quotation should integrate effectively into the sentence and/or paragraph structure of your paper and should appear within double quotation marks.")
    End Sub

    ''' <summary>
    ''' Only points the writer toward a block quotation; the formatting details come from
    ''' BlockQuotes. Each handler adds its own comment, so using both on one range gives two
    ''' separate comments.
    ''' </summary>
    Sub LongQuotes(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Particularly long quotations should appear as a block quotation.")
    End Sub

    ''' <summary>
    ''' The text (Surname, year, p. #) is literal placeholder wording inside the message, not a
    ''' format string. Nothing is substituted into it.
    ''' </summary>
    Sub BlockQuotes(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Block quotes are properly formatted by left justifying the text of the quotation, starting the quote on its own line, indenting the entire quote a half-inch from the left margin, and by citing the source (Surname, year, p. #) in parentheses following the quote punctuation.")
    End Sub

    ''' <summary>
    ''' The 40-word cutoff exists only in this string. No code counts the words of the selected
    ''' quote, so the user chooses between this handler and AfterPunctuation.
    ''' </summary>
    Sub InsidePunctuation(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "For quotes less than 40 words the citation should appear after the quotation mark and before the punctuation.")
    End Sub

    ''' <summary>
    ''' Its sentence repeats the citation-placement clause at the end of BlockQuotes' text, so a
    ''' change to that rule has to be made in both literals.
    ''' </summary>
    Sub AfterPunctuation(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "For block quotes cite the source (Surname, year, p. #) in parentheses following the quote punctuation.")
    End Sub

    ''' <summary>
    ''' Holds the longest rule on altering quotes: the first letter's case may change, omitted inner
    ''' citations are allowed unless they change the meaning, and all other changes must be marked.
    ''' </summary>
    Sub QuoteChanges(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "All direct quotations must be quoted exactly as written in original source, with the exception of changing the case of the first letter of the first word quoted to a capital letter. All other changes or omissions from the exact original source when quoting must be indicated, except when there is a citation within the original material you are quoting, in which case you may omit the citation unless doing so would alter the meaning of the quote.")
    End Sub

    ''' <summary>
    ''' The apostrophes in ' ' need no escaping inside a VB double-quoted literal; only a double
    ''' quote would have to be doubled.
    ''' </summary>
    Sub QuotationwithinaQuote(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Single quotation marks are used when something is quoted within a quote. The outer-most quotation is indicated by double quote marks and a quote within the quote is indicated by single quote marks (i.e. ' ').")
    End Sub

    ''' <summary>
    ''' Asks for the quote to be worked into the sentence grammatically. It does not say which
    ''' punctuation to use; the next three handlers cover that.
    ''' </summary>
    Sub IntegrateQuote(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Integrate this quote into the sentence so that it makes sense and is grammatically correct.")
    End Sub

    ''' <summary>
    ''' IntroPhraseComma, IntroClauseColon and NoPrecedingPunctuation each cover one case of what
    ''' comes before a quote. The code does not tell a phrase from a clause, so the user picks the
    ''' handler that fits.
    ''' </summary>
    Sub IntroPhraseComma(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "A phrase that introduces a quote should be followed by a comma.")
    End Sub

    ''' <summary>
    ''' The colon case, for a full introductory clause; its wording mirrors IntroPhraseComma, so
    ''' edits to one may need the other.
    ''' </summary>
    Sub IntroClauseColon(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "A clause that introduces a quote should be followed by a colon.")
    End Sub

    ''' <summary>
    ''' The third case, with no punctuation before the quote.
    ''' </summary>
    Sub NoPrecedingPunctuation(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "This quotation does not need any preceding punctuation.")
    End Sub

    ''' <summary>
    ''' Although the name speaks of two subheadings, the text warns against a single subheading in a
    ''' section, and the text is what the user sees.
    ''' </summary>
    Sub TwoSubheadings(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Avoid the use of single subheadings in a section.")
    End Sub

    ''' <summary>
    ''' Suggests adding a heading at the selected spot.
    ''' </summary>
    Sub Missing(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Headings help guide the reader. A heading would go well here.")
    End Sub

    ''' <summary>
    ''' Only suggests a page break. Nothing is inserted, and the document is unchanged apart from
    ''' the new comment.
    ''' </summary>
    Sub NewPage(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "This heading should start a new page. Insert a page break here.")
    End Sub

    ''' <summary>
    ''' General advice to use headings and subheadings. HeadingsConsistent and HeadingLevels give
    ''' narrower versions of it.
    ''' </summary>
    Sub UseHeadings(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Use section headings and subheadings to guide the reader.")
    End Sub

    ''' <summary>
    ''' Asks that headings of the same level share the same formatting.
    ''' </summary>
    Sub HeadingsConsistent(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Use consistent formatting for headings of the same level.")
    End Sub

    ''' <summary>
    ''' Asks that heading levels show how passages relate to one another.
    ''' </summary>
    Sub HeadingLevels(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Use level of heading to communicate the relationship of passages to one another.")
    End Sub

    ''' <summary>
    ''' The only handler in the headings group that gives praise rather than a correction. It is
    ''' inserted the same way as the others.
    ''' </summary>
    Sub NiceHeadings(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Nice use of headings.")
    End Sub

    ''' <summary>
    ''' The examples use typographic single quotes (‘two’), unlike the straight quotes in
    ''' BeginningaSentence. Both kinds pass through Add exactly as written.
    ''' </summary>
    Sub ZeroToNine(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Spell out all single-digit numbers from zero to nine (e.g., ‘two’ instead of ‘2’).")
    End Sub

    ''' <summary>
    ''' The number handlers cut at different points: ZeroToNine spells out 0 to 9, this one uses
    ''' numerals from 10, and ZeroTo100 spells out up to one hundred. For the value 20, this text
    ''' calls for "20" while ZeroTo100's calls for "twenty", so the chosen handler decides the
    ''' advice given.
    ''' </summary>
    Sub TenorAbove(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "When a number(s) is 10 or above in a paper, then the numeral(s) are typically expressed as a numeral (e.g., 10).")
    End Sub

    ''' <summary>
    ''' Spells out whole numbers up to one hundred; the examples again use typographic quotes.
    ''' </summary>
    Sub ZeroTo100(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Spell out whole numbers (e.g., ‘one or twenty’ instead of ‘1 or 20’) from zero to one hundred.")
    End Sub

    ''' <summary>
    ''' Covers a number that starts a sentence, title or heading. The example text, 'Ten' rather
    ''' than '10', uses straight single quotes, which need no escaping.
    ''' </summary>
    Sub BeginningaSentence(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "The word format of a number (e.g., 'Ten' instead of '10') should be used with any numbers that begin a sentence or title/heading.")
    End Sub

    ''' <summary>
    ''' Asks for numerals in percentages and fractions given in mathematical form. The example 16%
    ''' is plain text.
    ''' </summary>
    Sub MathematicalExpression(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "When a number is cited in statistical/mathematical format as a percentage or a fraction, it should be expressed as a numeral (e.g., 16%).")
    End Sub

    ''' <summary>
    ''' Asks for numerals directly before a unit, as in the 10mg example.
    ''' </summary>
    Sub MeasurementExpression(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "When a number is stated directly before a unit of measurement it should be expressed as a numeral (e.g., 10mg).")
    End Sub

    ''' <summary>
    ''' Asks for numerals in times, dates and ages.
    ''' </summary>
    Sub TimeDateandAge(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "When a number is expressed as a time, date, or age then it is typically written as a numeral (e.g., 20 years).")
    End Sub

    ''' <summary>
    ''' Forbids an apostrophe in plural numbers. The example shows both the numeral form (50s) and
    ''' the word form (sixties).
    ''' </summary>
    Sub PluralNoApostrophe(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Whenever numbers are written in plural form they should not contain an apostrophe (e.g., 50s, sixties).")
    End Sub

    ''' <summary>
    ''' Traced example: 12000 would read 12,000 under this message, while a page number such as 1234
    ''' keeps no comma.
    ''' </summary>
    Sub CommaUse(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Commas are typically inserted for every three digits in a number unless commas do not commonly break up the number, such as in the instance of page numbers, temperature, serial numbers, etc.")
    End Sub

    ''' <summary>
    ''' Gives a two-way rule: keep Roman numerals where they are the norm, and use Arabic numerals
    ''' for seriation through the paper.
    ''' </summary>
    Sub RomanNumerals(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "If it is the norm to use Roman Numerals within a specific frame (e.g., Super Bowl), then it is best to not change to Arabic Numerals. If, however, it is an instance of seriation used throughout the paper, then Arabic Numerals are more commonly used.")
    End Sub

    ''' <summary>
    ''' Example: by this message, .45 should be written 0.45, while 1.5 needs no change because it
    ''' is not less than one.
    ''' </summary>
    Sub Decimals(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Decimals should have a zero before the decimal point if the number is less than one.")
    End Sub

    ''' <summary>
    ''' Covers common fractions and well-known numbers written as words, such as one sixth.
    ''' </summary>
    Sub CommonandAcceptedNumbers(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "When expressing common fractions and commonly recognized numbers write out the number as a word (e.g., one sixth, or Ten Commandments).")
    End Sub

    ''' <summary>
    ''' Says ordinal numbers follow the same rules as cardinal ones, with a paired example of each.
    ''' </summary>
    Sub OrdinalandCardinal(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Ordinal numbers should be treated the same as cardinal numbers (e.g., ordinal - sixth grade, cardinal- six grades).")
    End Sub

    ''' <summary>
    ''' Same text as PageNumbersInclude. StartNumberingFirstPage and PageNumbersStart share text,
    ''' and so do ArabicNumerals and PageNumbersArabic. Each pair is two separate entry points, so a
    ''' wording change has to be made in both.
    ''' </summary>
    Sub IncludePageNumbers(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Include page numbers in your paper.")
    End Sub

    ''' <summary>
    ''' The rule leaves out the title page, so numbering is asked to begin on the first page after
    ''' it.
    ''' </summary>
    Sub StartNumberingFirstPage(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Page numbers should begin on the first page of your paper, not counting the title page.")
    End Sub

    ''' <summary>
    ''' Asks for Arabic page numbers.
    ''' </summary>
    Sub ArabicNumerals(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Page numbers should appear as Arabic numerals (e.g., 1, 2, 3).")
    End Sub

    ''' <summary>
    ''' Matches IncludePageNumbers word for word; which of the two is used changes nothing in the
    ''' document.
    ''' </summary>
    Sub PageNumbersInclude(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Include page numbers in your paper.")
    End Sub

    ''' <summary>
    ''' Matches StartNumberingFirstPage word for word.
    ''' </summary>
    Sub PageNumbersStart(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Page numbers should begin on the first page of your paper, not counting the title page.")
    End Sub

    ''' <summary>
    ''' Matches ArabicNumerals word for word.
    ''' </summary>
    Sub PageNumbersArabic(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Page numbers should appear as Arabic numerals (e.g., 1, 2, 3).")
    End Sub

    ''' <summary>
    ''' Describes what data displays are for rather than correcting anything, so it works as general
    ''' guidance wherever it is anchored.
    ''' </summary>
    Sub DataDisplaysPurpose(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Data displays are important to organize the material and relay the information to the reader, are mathematically efficient, and can lighten up an overwhelming amount of text heavy information in a manuscript by providing visual stimulation.")
    End Sub

    ''' <summary>
    ''' Lists what makes a data display efficient: organized, with a primary purpose, and flexible.
    ''' </summary>
    Sub TablesEfficiency(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "To efficiently prepare a data display, make sure the design is organized, fulfills a primary purpose, and is flexible for use with different kinds of data.")
    End Sub

    ''' <summary>
    ''' The literal uses a typographic apostrophe in "Don’t", which is kept as written.
    ''' </summary>
    Sub TablesOverUse(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Don’t overuse graphs and tables within your paper because it will disrupt the flow and layout of the paper.")
    End Sub

    ''' <summary>
    ''' Its second sentence is the whole text of TablesFiguresPermission. This handler gives the
    ''' numbering and permission rules in one comment, while the other gives only the permission
    ''' rule.
    ''' </summary>
    Sub TablesFiguresNumbering(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Arabic numerals should be used to number tables and figures in the order that they appear. Any reproduced data tables, figures, or displays must first have written permission from the copyright holder and then must cite proper credit within the table caption.")
    End Sub

    ''' <summary>
    ''' The permission rule on its own; TablesFiguresNumbering embeds the same sentence.
    ''' </summary>
    Sub TablesFiguresPermission(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Any reproduced data tables, figures, or displays must first have written permission from the copyright holder and then must cite proper credit within the table caption.")
    End Sub

    ''' <summary>
    ''' Says a figure should add to the text without repeating it.
    ''' </summary>
    Sub FigureUse(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "A figure within the text of a paper should provide necessary information and add to, without repeating, what is already stated in the text.")
    End Sub

    ''' <summary>
    ''' Asks for both a legend and a caption, and says where each one belongs.
    ''' </summary>
    Sub FigureDesign(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "A figure should contain both a legend (discussion of icons within the figure) and a caption (discussion of figure outside of and below the figure).")
    End Sub

    ''' <summary>
    ''' Its final sentence is the whole text of Figureconsistency, so choosing this handler also
    ''' delivers that rule.
    ''' </summary>
    Sub FigureStandALone(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Although discussed and referenced in the text, a figure should be able to stand alone without having read the text. Figures that are related and express similar priority in the text should be consistent in the amount of space that is used for each of them.")
    End Sub

    ''' <summary>
    ''' The figure-spacing rule on its own.
    ''' </summary>
    Sub Figureconsistency(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Figures that are related and express similar priority in the text should be consistent in the amount of space that is used for each of them.")
    End Sub

    ''' <summary>
    ''' After its own two sentences, this text appends the full texts of TablesCombine and
    ''' TablesFormat, so one click gives four rules in a single comment.
    ''' </summary>
    Sub TablesText(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Important highlights of tables should be mentioned in text and the reader should be directed to specific and important information. However, the table itself should not be a repeat of what the text has already explained. If two tables repeat the same data it is best to combine these tables into one. All tables should have the same format throughout the paper.")
    End Sub

    ''' <summary>
    ''' The table-combining rule on its own, also found inside TablesText.
    ''' </summary>
    Sub TablesCombine(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "If two tables repeat the same data it is best to combine these tables into one.")
    End Sub

    ''' <summary>
    ''' The table-format rule on its own, also the last sentence of TablesText.
    ''' </summary>
    Sub TablesFormat(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "All tables should have the same format throughout the paper.")
    End Sub

    ''' <summary>
    ''' Asks for a table limited to relevant information and organized rationally.
    ''' </summary>
    Sub TableDesign(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "The table should contain a limited amount of information and focus on only what is necessary and relevant to the primary purpose. A table should have a clear and intelligent design that is organized rationally.")
    End Sub

    ''' <summary>
    ''' Asks for concise table titles.
    ''' </summary>
    Sub TableTitles(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Table titles should be direct and concise with a balance between wordiness and vagueness.")
    End Sub

    ''' <summary>
    ''' Explains the role of headings inside a table; it is separate from the document-heading
    ''' handlers above.
    ''' </summary>
    Sub TableHeadings(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Headings within the table provide clarity and establish how the format is structured.")
    End Sub

    ''' <summary>
    ''' Asks for consistent decimal values within the table.
    ''' </summary>
    Sub TableDecimals(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "Be consistent with decimal values within the table.")
    End Sub

    ''' <summary>
    ''' Suggests splitting complex data into several tables or graphs, combined with text.
    ''' </summary>
    Sub TooComplicated(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "The way you are presenting this concept or data is too complicated or confusing for your readers. Consider separating your data/points into multiple tables or graphs and presenting in combination with text to increase clarity and readability.")
    End Sub

    ''' <summary>
    ''' This handler and the next two differ only in the format they name (text, graph, table), so a
    ''' shared wording change has to touch all three literals.
    ''' </summary>
    Sub PresentasText(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "By presenting this section as text, you may significantly increase its clarity or readability for your audience.")
    End Sub

    ''' <summary>
    ''' The graph variant of the same suggestion.
    ''' </summary>
    Sub PresentasGraph(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "By presenting this section as a graph, you may significantly increase its clarity or readability for your audience.")
    End Sub

    ''' <summary>
    ''' The table variant of the same suggestion.
    ''' </summary>
    Sub PresentasTable(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "By presenting this section as a table, you may significantly increase its clarity or readability for your audience.")
    End Sub

    ''' <summary>
    ''' Despite its general name, this handler is about abbreviations. Like every handler it adds a
    ''' new comment on each call, so two clicks on the same range leave two identical comments.
    ''' </summary>
    Sub GeneralUse(ByVal control As IRibbonControl)
        Dim docComments As Word.Comments = applicationObject.Selection.Comments
        docComments.Add(applicationObject.Selection.Range, "When using an unfamiliar abbreviation for the first time, write out the full word and follow it with the abbreviation in parentheses. Then use only the abbreviation in all successive contexts.")
    End Sub

End Class
