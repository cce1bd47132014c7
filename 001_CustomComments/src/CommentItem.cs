/*
 * Defines a tree node for custom comments that can be read from and written to XML, carrying a
 * label, comment text and child nodes. Whether a node acts as a separator, a submenu or a plain
 * entry is worked out from those values rather than stored.
 */
using System;
using System.Collections.Generic;
using System.Xml.Serialization;

namespace CustomComments
{
    public class CommentItem
    {
        public string Label { get; set; }
        public string CommentText { get; set; }
        public List<CommentItem> CommentItems { get; set; }

        /// <summary>
        /// A label of exactly "-" marks a separator, whatever text or children the node has.
        /// </summary>
        [XmlIgnore]
        public bool IsSeparator { get { return Label == "-"; } }

        /// <summary>
        /// Separators never count as submenus, even if they have children; any other node with at
        /// least one child does.
        /// </summary>
        [XmlIgnore]
        public bool IsSubmenu { get { return (IsSeparator == false && CommentItems.Count > 0); } }

        public bool IsEmpty { get { return (String.IsNullOrEmpty(Label) && String.IsNullOrEmpty(CommentText)); } }

        public CommentItem()
        {
            // The list is created here so that IsSubmenu and GetComments can read it on a newly
            // constructed node.
            CommentItems = new List<CommentItem>();
        }

        public CommentItem(string label, string commentText)
            : this()
        {
            Label = label;
            CommentText = commentText;
        }

        /// <summary>
        /// Returns direct children only, split by IsSubmenu: true gives submenus, false gives
        /// separators and plain entries.
        /// </summary>
        public List<CommentItem> GetComments(bool submenu)
        {
            var commentItems = new List<CommentItem>();
            foreach (var item in CommentItems)
            {
                if (item.IsSubmenu == submenu)
                {
                    commentItems.Add(item);
                }
            }
            return commentItems;
        }
    }
}
