/*
 * Drives an Office ribbon comment menu from a tree of CommentItem nodes loaded from an XML file in
 * the user's local application data folder. Init loads the tree and walks it depth first, giving
 * every non-empty node a string id in _idDictionary. The ribbon callbacks pass in a control id and
 * look up its node to supply visibility, label, comment text or, for submenus, generated menu XML.
 * The child ids in that XML come from the same dictionary by reverse lookup. EditComments reopens
 * the editor, reloads the tree and refreshes the ribbon.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.IO;
using Microsoft.Office.Core;

namespace CustomComments
{
	[CLSCompliant(true)]
    public class Comments : IComments
    {
        private static readonly string CommentsConfigPath = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData),
                                                                     @"GradeAssistComments.xml");

        /// <summary>
        /// Maps control ids to nodes: top-level nodes get item_N or button_N, and deeper nodes get
        /// _item_N, so the two groups of ids never collide.
        /// </summary>
        private readonly Dictionary<string, CommentItem> _idDictionary = new Dictionary<string, CommentItem>();
        private int _currentId;
        /// <summary>
        /// Both static prefixes share this one counter, so top-level nodes [submenu A, entry B,
        /// submenu C] get item_0, button_1 and item_2.
        /// </summary>
        private int _currentIdStatic;
        private CommentItem _root;
        private IRibbonUI _ribbon;

        public Comments()
        {
            Init();
        }

        private void Init()
        {
            // Clearing the dictionary and zeroing both counters first means ids depend only on the
            // order of the tree, so a reload gives the same positions the same ids.
            _idDictionary.Clear();
            _currentId = 0;
            _currentIdStatic = 0;
            // If the file is missing or cannot be read, the result is an empty root, and every
            // static control is then hidden.
            _root = ConfigHelper.LoadOrNew<CommentItem>(CommentsConfigPath);
            PopulateDictionary(_root, true);
        }

        private void PopulateDictionary(CommentItem commentItem, bool isRoot)
        {
            foreach (var item in commentItem.CommentItems)
            {
                if (item.IsEmpty == false)
                {
                    if (isRoot)
                    {
                        // A top-level separator gets no id and is never registered, although its
                        // children are still visited.
                        AddToStaticMenu(item);
                    }
                    else
                    {
                        AddToDynamicMenu(item);
                    }
                    // This recursion runs after the node's own id is assigned, so ids follow
                    // preorder; the children of an empty node are never registered.
                    PopulateDictionary(item, false);
                }
            }
        }

        [CLSCompliant(false)]
        public void OnRibbonLoaded(IRibbonUI ribbon)
        {
            _ribbon = ribbon;
        }

        [CLSCompliant(false)]
        public bool RootMenuGetVisible(IRibbonControl control)
        {
            // A ribbon control whose id has no registered node is hidden.
            return (GetCommentItemFromDictionary(control.Id) != null);
        }

        [CLSCompliant(false)]
        public string RootMenuGetLabel(IRibbonControl control)
        {
            var commentItem = GetCommentItemFromDictionary(control.Id);
            return commentItem != null ? commentItem.Label : String.Empty;
        }

        [CLSCompliant(false)]
        public string RootMenuGetCommentText(IRibbonControl control)
        {
            var commentItem = GetCommentItemFromDictionary(control.Id);
            return (commentItem != null ? commentItem.CommentText : String.Empty);
        }

        [CLSCompliant(false)]
        public string RootMenuGetContent(IRibbonControl control)
        {
            var commentItem = GetCommentItemFromDictionary(control.Id);

            if (commentItem == null)
            {
                return String.Empty;
            }

            var contentBuilder = new StringBuilder("<menu xmlns=\"http://schemas.microsoft.com/office/2006/01/customui\" >");
            foreach (var node in commentItem.CommentItems)
            {
                // Children that have no id, such as empty nodes, are left out of the generated
                // menu.
                var controlId = GetControlId(node);

                if (!String.IsNullOrEmpty(controlId))
                {
                    controlId = "\"" + controlId + "\"";
                    if (node.IsSeparator)
                    {
                        contentBuilder.Append("<menuSeparator id=" + controlId + " />");
                    }
                    else if (node.IsSubmenu)
                    {
                        // A submenu becomes another dynamic menu that calls back into this method
                        // with its own _item_ id, so the tree unfolds one level per request.
                        contentBuilder.Append("<dynamicMenu id=" + controlId + " getLabel=\"RootMenuGetLabel\" getContent=\"RootMenuGetContent\" imageMso=\"Folder\"/>");
                    }
                    else
                    {
                        contentBuilder.Append("<button id=" + controlId + " getLabel=\"RootMenuGetLabel\" tag =\"RootMenuGetCommentText\" onAction=\"InsertCustomComment\" />");
                    }
                }
            }
            contentBuilder.Append("</menu>");
            return contentBuilder.ToString();
        }

        [CLSCompliant(false)]
        public void EditComments(IRibbonControl control)
        {
            var editorForm = new EditorForm(_root, CommentsConfigPath);
            editorForm.ShowDialog();
            editorForm.Dispose();
            // Reloading rebuilds every id from the file, so edits show only once the editor has
            // written them to CommentsConfigPath.
            Init();

            // Invalidate entire scheme.
            for (var i = 0; i < 20; i++)
            {
                _ribbon.InvalidateControl("item_" + i);
                _ribbon.InvalidateControl("button_" + i);
            }
        }

        private string GetControlId(CommentItem item)
        {
            // Finds a node's id by reference, scanning every entry, so the cost grows with the
            // number of registered nodes.
            foreach (var kvp in _idDictionary)
            {
                if (ReferenceEquals(kvp.Value, item))
                {
                    return kvp.Key;
                }
            }
            return String.Empty;
        }

        private CommentItem GetCommentItemFromDictionary(string id)
        {
            if (_idDictionary.ContainsKey(id))
            {
                return _idDictionary[id];
            }
            return null;
        }

        private string AddToDynamicMenu(CommentItem item)
        {
            // The increment comes after the read, so the first dynamic id is _item_0.
            var id = "_item_" + _currentId++;
            _idDictionary.Add(id, item);
            return id;
        }
        
        private string AddToStaticMenu(CommentItem item)
        {
            if (item.IsSeparator)
            {
                return String.Empty;
            }
            var type = (item.IsSubmenu ? "item_" : "button_");
            var id = type + _currentIdStatic++;
            _idDictionary.Add(id, item);
            return id;
        }   
    }
}
