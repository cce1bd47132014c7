// Stand-in for Word's object model (Microsoft.Office.Interop.Word): one document's text, a selection
// in it and the comments anchored to it, with only the members the project calls.
using System.Collections;
using System.Collections.Generic;

namespace Microsoft.Office.Interop.Word
{
    public class Application
    {
        public Application(string documentText)
        {
            ActiveDocument = new Document(documentText);
            Selection = new Selection(ActiveDocument);
        }

        public Document ActiveDocument { get; private set; }
        public Selection Selection { get; private set; }
    }

    public class Document
    {
        internal Document(string text)
        {
            Content = new Range(text, 0, text.Length);
            Comments = new Comments();
        }

        public Range Content { get; private set; }
        public Comments Comments { get; private set; }
    }

    public class Selection
    {
        private readonly Document _document;
        private int _start, _end;

        internal Selection(Document document)
        {
            _document = document;
            _end = document.Content.End;
        }

        public void SetRange(int Start, int End)
        {
            _start = Start;
            _end = End;
        }

        public Range Range { get { return new Range(_document.Content.Text, _start, _end); } }
        public Comments Comments { get { return _document.Comments; } }
    }

    public class Range
    {
        private readonly string _story;

        internal Range(string story, int start, int end)
        {
            _story = story;
            Start = start;
            End = end;
        }

        public int Start { get; private set; }
        public int End { get; private set; }
        public string Text { get { return _story.Substring(Start, End - Start); } }
    }

    public class Comment
    {
        internal Comment(Range scope, string text)
        {
            Scope = scope;
            Range = new Range(text, 0, text.Length);
        }

        /// <summary>The span of the document the comment is anchored to.</summary>
        public Range Scope { get; private set; }
        /// <summary>The comment's own text.</summary>
        public Range Range { get; private set; }
    }

    public class Comments : IEnumerable<Comment>
    {
        private readonly List<Comment> _items = new List<Comment>();

        public int Count { get { return _items.Count; } }

        /// <summary>Word's collections count from 1.</summary>
        public Comment this[int index] { get { return _items[index - 1]; } }

        public Comment Add(Range Range, ref object Text)
        {
            var comment = new Comment(Range, Text == null ? string.Empty : Text.ToString());
            // Kept in document order: after every comment anchored at or before the same start.
            var at = _items.FindLastIndex(c => c.Scope.Start <= Range.Start) + 1;
            _items.Insert(at, comment);
            return comment;
        }

        public IEnumerator<Comment> GetEnumerator() { return _items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }
}
