/*
 * Checks the Comments ribbon callbacks against a tree written to the per-user file that a new
 * Comments instance reads. Also checks ConfigHelper round trips through a file and through a
 * string, and how CommentItem.GetComments splits an item's children. UserTree's mix of leaves, a
 * nested submenu, separators and an empty item lets the expected ids and skips be traced item by
 * item.
 */
using System;
using System.IO;
using Microsoft.Office.Core;
using Xunit;

// Every test here reads or writes the one user file, so they run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace CustomComments.Tests
{
    public class CommentsTests
    {
        /// <summary>
        /// This is the file Comments loads when it is constructed, so each test writes or deletes
        /// it before making one.
        /// </summary>
        private static readonly string UserFile = Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "GradeAssistComments.xml");

        private class Control : IRibbonControl
        {
            public Control(string id) { Id = id; }
            public string Id { get; private set; }
        }

        /// <summary>
        /// The root's children are Good (a leaf), Grammar (a submenu holding Agreement, a separator
        /// and More, which holds Tense), a separator, an empty item and Cite.
        /// </summary>
        private static CommentItem UserTree()
        {
            var submenu = new CommentItem("Grammar", null);
            submenu.CommentItems.Add(new CommentItem("Agreement", "Check agreement."));
            submenu.CommentItems.Add(new CommentItem("-", null));
            var nested = new CommentItem("More", null);
            nested.CommentItems.Add(new CommentItem("Tense", "Keep one tense."));
            submenu.CommentItems.Add(nested);

            var root = new CommentItem();
            root.CommentItems.Add(new CommentItem("Good", "Good work."));
            root.CommentItems.Add(submenu);
            root.CommentItems.Add(new CommentItem("-", null));
            root.CommentItems.Add(new CommentItem());
            root.CommentItems.Add(new CommentItem("Cite", "Cite this."));
            return root;
        }

        private static Comments LoadUserFile(CommentItem root)
        {
            // Creates the folder in case it does not exist yet, so that Save can write the file.
            Directory.CreateDirectory(Path.GetDirectoryName(UserFile));
            Assert.True(ConfigHelper.Save(root, UserFile));
            return new Comments();
        }

        [Fact]
        public void TopLevelItemsGetStaticIdsOnOneCounter()
        {
            var comments = LoadUserFile(UserTree());

            // One counter numbers the top level: Good is button_0 and Grammar is item_1. The
            // separator and the empty item take no number, so Cite becomes button_2.
            Assert.Equal("Good", comments.RootMenuGetLabel(new Control("button_0")));
            Assert.Equal("Grammar", comments.RootMenuGetLabel(new Control("item_1")));
            Assert.Equal("Cite", comments.RootMenuGetLabel(new Control("button_2")));
            Assert.Equal("Cite this.", comments.RootMenuGetCommentText(new Control("button_2")));
            // The separator and the empty item take no id, and unused ids stay hidden.
            foreach (var hidden in new[] { "item_0", "button_1", "item_2", "button_3" })
            {
                Assert.False(comments.RootMenuGetVisible(new Control(hidden)));
                Assert.Equal(String.Empty, comments.RootMenuGetLabel(new Control(hidden)));
            }
            Assert.True(comments.RootMenuGetVisible(new Control("item_1")));
        }

        [Fact]
        public void SubmenuContentListsItsChildrenWithDynamicIds()
        {
            var comments = LoadUserFile(UserTree());

            // Grammar's children are numbered by position as _item_0 for Agreement's button,
            // _item_1 for the separator and _item_2 for More's dynamic menu.
            Assert.Equal("<menu xmlns=\"http://schemas.microsoft.com/office/2006/01/customui\" >"
                         + "<button id=\"_item_0\" getLabel=\"RootMenuGetLabel\" tag =\"RootMenuGetCommentText\" onAction=\"InsertCustomComment\" />"
                         + "<menuSeparator id=\"_item_1\" />"
                         + "<dynamicMenu id=\"_item_2\" getLabel=\"RootMenuGetLabel\" getContent=\"RootMenuGetContent\" imageMso=\"Folder\"/>"
                         + "</menu>",
                         comments.RootMenuGetContent(new Control("item_1")));
            // Tense, the first child of More, is expected as _item_3, numbered after the three ids
            // of Grammar's children.
            Assert.Equal("Keep one tense.", comments.RootMenuGetCommentText(new Control("_item_3")));
            // item_0 is unused, so it has no content.
            Assert.Equal(String.Empty, comments.RootMenuGetContent(new Control("item_0")));
        }

        [Theory]
        [InlineData(null)]
        [InlineData("<CommentItem><CommentItems>")]
        public void MissingOrMalformedFileGivesAnEmptyMenu(string content)
        {
            // File.Delete does not throw when the file is already absent, which covers the null
            // case.
            File.Delete(UserFile);
            if (content != null)
            {
                // The text is XML with unclosed elements, which Comments has to survive with no
                // items.
                File.WriteAllText(UserFile, content);
            }

            var comments = new Comments();

            Assert.False(comments.RootMenuGetVisible(new Control("button_0")));
            Assert.False(comments.RootMenuGetVisible(new Control("item_0")));
        }

        [Fact]
        public void SaveThenLoadKeepsTheTree()
        {
            // GetTempFileName creates an empty file, which Save then overwrites.
            var path = Path.GetTempFileName();
            Assert.True(ConfigHelper.Save(UserTree(), path));

            var loaded = ConfigHelper.Load<CommentItem>(path);

            Assert.Equal(5, loaded.CommentItems.Count);
            // Index 1 is Grammar, its index 2 is More, and More's index 0 is Tense.
            Assert.Equal("Keep one tense.", loaded.CommentItems[1].CommentItems[2].CommentItems[0].CommentText);
            // A file that is missing gives null rather than an exception.
            Assert.Null(ConfigHelper.Load<CommentItem>(path + ".missing"));
            File.Delete(path);
        }

        [Fact]
        public void FromXmlReadsWhatSaveWrites()
        {
            string xml;
            Assert.True(ConfigHelper.Save(UserTree(), out xml));

            var loaded = ConfigHelper.FromXml<CommentItem>(xml);

            Assert.Equal("Good work.", loaded.CommentItems[0].CommentText);
            Assert.True(loaded.CommentItems[1].IsSubmenu);
        }

        [Fact]
        public void GetCommentsSplitsSubmenusFromLeaves()
        {
            var root = UserTree();

            // Only direct children are split, and order is kept: the single submenu on one side,
            // and the leaf, the separator, the empty item (whose Label is null) and Cite on the
            // other.
            Assert.Equal(new[] { "Grammar" }, root.GetComments(true).ConvertAll(i => i.Label));
            Assert.Equal(new[] { "Good", "-", null, "Cite" }, root.GetComments(false).ConvertAll(i => i.Label));
        }
    }
}
