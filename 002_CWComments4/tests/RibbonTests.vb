''' <summary>
''' Checks the ribbon XML that the add-in returns against ConnectCW41's public methods. Each
''' callback attribute must name a public instance method with the signature Office calls. Each
''' handler Sub must have exactly one button whose enabling goes through EnableButton. A sample of
''' buttons must insert their expected comment text on a fixed selection. Handlers finds the handler
''' Subs by reflection, so adding or removing one changes the count the second test expects.
''' </summary>
Public Class RibbonTests

    ''' <summary>
    ''' DeclaredOnly leaves out inherited methods, and Except also removes duplicate names, so an
    ''' overloaded Sub counts once.
    ''' </summary>
    Private Shared Function Handlers() As List(Of String)
        ' Every Sub that a button's onAction can call, but for the custom comments' own.
        Return GetType(ConnectCW41).GetMethods(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).
            Where(Function(m) m.ReturnType Is GetType(System.Void) AndAlso m.GetParameters().Length = 1 AndAlso
                              m.GetParameters()(0).ParameterType Is GetType(IRibbonControl)).
            Select(Function(m) m.Name).Except({"EditComments", "InsertCustomComment"}).ToList()
    End Function

    <Fact>
    Public Sub EveryCallbackIsAPublicMethodOfficeCanCall()
        Dim host As New AddInHost("text")
        ' DescendantsAndSelf includes the root element, which carries onLoad.
        For Each attribute In host.Ribbon.DescendantsAndSelf().Attributes()
            Dim parameter As Type, result As Type
            ' Each known callback attribute sets the parameter type and return type to check.
            ' Other attributes, such as id, are not callbacks and are skipped.
            Select Case attribute.Name.LocalName
                Case "onAction" : parameter = GetType(IRibbonControl) : result = GetType(System.Void)
                Case "getEnabled", "getVisible" : parameter = GetType(IRibbonControl) : result = GetType(Boolean)
                Case "getLabel", "getContent" : parameter = GetType(IRibbonControl) : result = GetType(String)
                Case "onLoad" : parameter = GetType(IRibbonUI) : result = GetType(System.Void)
                Case "loadImage" : parameter = GetType(String) : result = GetType(Drawing.Image)
                Case Else : Continue For
            End Select
            ' If the name were overloaded, GetMethod would throw rather than return Nothing.
            Dim method = GetType(ConnectCW41).GetMethod(attribute.Value, BindingFlags.Public Or BindingFlags.Instance)
            ' The attribute's value is the failure message, so the missing callback is named.
            Assert.True(method IsNot Nothing, attribute.Value)
            Dim parameters = method.GetParameters()
            Assert.Single(parameters)
            Dim parameterType = parameters(0).ParameterType
            ' A ByRef parameter reports a type such as IRibbonControl&, so its element type is
            ' compared instead.
            If parameterType.IsByRef Then parameterType = parameterType.GetElementType()
            Assert.Equal(parameter, parameterType)
            ' IsAssignableFrom accepts a subtype, so loadImage may return a Bitmap where
            ' Drawing.Image is expected.
            Assert.True(result.IsAssignableFrom(method.ReturnType), attribute.Value)
        Next
    End Sub

    <Fact>
    Public Sub EachPresetHandlerAndCommentHasOneButtonThatTheTrialGoverns()
        Dim host As New AddInHost("text")
        Dim buttons = host.Ribbon.Descendants().Where(Function(e) e.Name.LocalName = "button").ToList()
        Dim names = Handlers()
        ' The count is fixed, so a handler that is added or removed without updating this test
        ' fails it.
        Assert.Equal(588, names.Count)
        For Each name In names
            ' Single fails if a handler has no button or more than one.
            Dim button = Assert.Single(buttons, Function(b) b.@onAction = name)
            Assert.Equal(name, button.@id)
            ' getEnabled may sit on the button itself or on any element that encloses it, so the
            ' button and all its ancestors are searched.
            Assert.Contains(button.AncestorsAndSelf(), Function(e) e.@getEnabled = "EnableButton")
        Next
    End Sub

    ' One button from each file, as each file words its handlers its own way.
    <Theory>
    <InlineData("Comment", "")>
    <InlineData("DoubleSpace", "Double space all lines on the title page/section.")>
    <InlineData("PunctHyphen", "Use a hyphen ( - ) when creating compound terms from more than one word.")>
    <InlineData("Spelling", "This word is misspelled.")>
    <InlineData("Singularnothe", "Do not use ''the'' when referring to certain types of things (I am going to play baseball rather than I am going to play THE baseball).")>
    <InlineData("PronounisMasculineindefinite", "The pronoun is masculine and refers to a indefinite noun. The noun and pronoun should be in agreement.")>
    <InlineData("VarySentence", "Using the same sentence structure over and over throughout a paper makes it a chore to read and can weaken the effectiveness of the text.")>
    <InlineData("ModifierMisplacedModiferpresentparticiple", "It is uncertain what this present participle phrase is intended to describe (or modify). Rewrite the sentence so that your intended meaning is more clear.")>
    <InlineData("ParagraphTypeNarrativeWhy", "Why did this happen?")>
    <InlineData("Decimals", "Decimals should have a zero before the decimal point if the number is less than one.")>
    <InlineData("OverUnderUse", "Avoid overuse or underuse of abbreviations.")>
    <InlineData("endine", "If the regular verb ends in -e remove the -e and add -ing to from the present participle (e.g., ride-riding).")>
    <InlineData("vowelconsvowelunstressed", "If the regular verb of two or more syllables ends in an unstressed consonant-vowel-consonant combination add -ing to form the present participle (e.g., visit-visiting). ")>
    <InlineData("ReflexiveFirstPersonplural", "Use reflexive pronouns when you want to emphasize that the subject of the sentence does an action to him- or herself. For first person plural use we-ourselves. The noun and pronoun should be in agreement.")>
    <InlineData("ParagraphTypeCompareContrastTransitionSimilarities", "Transitional phrases or words that emphasize similarities (e.g., at the same time, in the same way, and similarly) are effective in compare-contrast paragraphs.")>
    Public Sub PressingAButtonCommentsOnTheSelection(id As String, text As String)
        Dim host As New AddInHost("Their going to the store.")
        ' The range runs from 0 up to but not including 11, which covers the 11 characters "Their
        ' going"; the comment's Scope must equal that text.
        host.Word.Selection.SetRange(0, 11)

        host.Press(id)

        Dim comment = Assert.Single(host.Word.ActiveDocument.Comments)
        Assert.Equal("Their going", comment.Scope.Text)
        ' Range is the comment's own body, not the text it annotates; for "Comment" the expected
        ' body is empty.
        Assert.Equal(text, comment.Range.Text)
    End Sub

    <Fact>
    Public Sub LoadImageGivesThePlaceholderTheRibbonNames()
        Dim host As New AddInHost("text")
        ' The ribbon is expected to carry exactly one image attribute, and its value is the name
        ' passed to LoadImage.
        Dim name = host.Ribbon.Descendants().Single(Function(e) e.@image IsNot Nothing).@image

        ' Using disposes the returned image once its size has been read.
        Using image = host.AddIn.LoadImage(name)
            Assert.Equal(16, image.Width)
            Assert.Equal(16, image.Height)
        End Using
    End Sub

End Class
