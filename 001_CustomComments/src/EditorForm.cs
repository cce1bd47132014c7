/*
 * Gives a window for editing a CommentItem tree in which the TreeView mirrors the items node for
 * node, and each node's Tag holds its item. Every add or delete changes the item list and the node
 * collection at the same index, so the two stay in step. Selecting a node copies its item's label
 * and comment text into the two text boxes. Typing in those boxes writes straight back into the
 * selected item, so the tree holds the edits with no separate apply step. OK writes the whole root
 * through ConfigHelper.Save to the path given, then closes the window with DialogResult.OK.
 */
using System;
using System.Windows.Forms;

namespace CustomComments
{
    /// <summary>
    /// Edits the comment tree it is given in place. OK saves the tree to the file and Cancel leaves
    /// the file as it was.
    /// </summary>
    public class EditorForm : Form
    {
        private readonly CommentItem _root;
        private readonly string _path;
        /// <summary>
        /// HideSelection off keeps the selected node highlighted while focus is in a text box, so
        /// it stays clear which item the boxes are editing.
        /// </summary>
        private readonly TreeView _tree = new TreeView { Name = "commentTree", Dock = DockStyle.Fill, HideSelection = false };
        private readonly TextBox _label = new TextBox { Name = "labelTextBox", Dock = DockStyle.Top };
        private readonly TextBox _commentText = new TextBox { Name = "commentTextBox", Dock = DockStyle.Fill, Multiline = true };

        public EditorForm(CommentItem root, string path)
        {
            _root = root;
            _path = path;
            Text = "Custom Comments";
            Width = 640;
            Height = 420;

            // Docked controls are laid out from the last one added, so adding them in reverse
            // gives, from top to bottom, the label caption, the label box, the comment caption and
            // then the comment box filling the rest; the Fill control has to be added first.
            var fields = new Panel { Dock = DockStyle.Right, Width = 320 };
            fields.Controls.Add(_commentText);
            fields.Controls.Add(new Label { Text = "Comment text", Dock = DockStyle.Top });
            fields.Controls.Add(_label);
            fields.Controls.Add(new Label { Text = "Label (\"-\" for a separator)", Dock = DockStyle.Top });

            var buttons = new FlowLayoutPanel { Dock = DockStyle.Bottom, Height = 36 };
            buttons.Controls.Add(CreateButton("addButton", "Add", AddAfter));
            buttons.Controls.Add(CreateButton("addChildButton", "Add Under", AddUnder));
            buttons.Controls.Add(CreateButton("deleteButton", "Delete", Delete));
            buttons.Controls.Add(CreateButton("okButton", "OK", Save));
            // It has no Click handler: its DialogResult closes a modal form with Cancel and skips
            // Save, and setting CancelButton makes Esc press it.
            var cancel = CreateButton("cancelButton", "Cancel", null);
            cancel.DialogResult = DialogResult.Cancel;
            buttons.Controls.Add(cancel);
            CancelButton = cancel;

            // Added first for the same docking reason, so the tree fills only the space left after
            // the buttons take the bottom and the fields take the right.
            Controls.Add(_tree);
            Controls.Add(fields);
            Controls.Add(buttons);

            AddNodes(_tree.Nodes, _root);
            _tree.AfterSelect += (sender, e) =>
            {
                // Assigning the boxes raises their TextChanged handlers, which write these same
                // values back into the item and the node, so nothing is changed.
                _label.Text = SelectedItem.Label;
                _commentText.Text = SelectedItem.CommentText;
            };
            _label.TextChanged += (sender, e) =>
            {
                // With no node selected, typing in the boxes is not stored anywhere.
                if (_tree.SelectedNode != null)
                {
                    SelectedItem.Label = _label.Text;
                    _tree.SelectedNode.Text = _label.Text;
                }
            };
            _commentText.TextChanged += (sender, e) =>
            {
                if (_tree.SelectedNode != null)
                {
                    SelectedItem.CommentText = _commentText.Text;
                }
            };
        }

        /// <summary>
        /// Throws if nothing is selected, so every caller checks SelectedNode first.
        /// </summary>
        private CommentItem SelectedItem { get { return (CommentItem) _tree.SelectedNode.Tag; } }

        private static Button CreateButton(string name, string text, EventHandler onClick)
        {
            var button = new Button { Name = name, Text = text };
            if (onClick != null)
            {
                button.Click += onClick;
            }
            return button;
        }

        private static TreeNode CreateNode(CommentItem item)
        {
            var node = new TreeNode(item.Label) { Tag = item };
            AddNodes(node.Nodes, item);
            return node;
        }

        private static void AddNodes(TreeNodeCollection nodes, CommentItem parent)
        {
            foreach (var item in parent.CommentItems)
            {
                nodes.Add(CreateNode(item));
            }
        }

        private void Insert(TreeNodeCollection nodes, CommentItem parent, int index)
        {
            // Nodes mirror the items, so a node's index is its item's index among its siblings.
            var item = new CommentItem();
            parent.CommentItems.Insert(index, item);
            var node = CreateNode(item);
            nodes.Insert(index, node);
            // Selecting the new node raises AfterSelect, which loads the new item's values into
            // the boxes before focus moves to the label box.
            _tree.SelectedNode = node;
            _label.Focus();
        }

        private void AddAfter(object sender, EventArgs e)
        {
            // With nothing selected, the new item is appended at the end of the top level.
            // Otherwise it goes right after the selected node among its siblings; for example, if
            // the second top-level node (Index 1) is selected, the new item lands at root index 2.
            var selected = _tree.SelectedNode;
            if (selected == null)
            {
                Insert(_tree.Nodes, _root, _root.CommentItems.Count);
            }
            else if (selected.Parent == null)
            {
                Insert(_tree.Nodes, _root, selected.Index + 1);
            }
            else
            {
                Insert(selected.Parent.Nodes, (CommentItem) selected.Parent.Tag, selected.Index + 1);
            }
        }

        private void AddUnder(object sender, EventArgs e)
        {
            if (_tree.SelectedNode != null)
            {
                // Appends the new item as the last child of the selected item; with nothing
                // selected, the click does nothing.
                Insert(_tree.SelectedNode.Nodes, SelectedItem, SelectedItem.CommentItems.Count);
            }
        }

        private void Delete(object sender, EventArgs e)
        {
            var selected = _tree.SelectedNode;
            if (selected != null)
            {
                // Top-level nodes have no parent node, so their owner is the root item rather than
                // a Tag.
                var parent = (selected.Parent == null ? _root : (CommentItem) selected.Parent.Tag);
                parent.CommentItems.Remove((CommentItem) selected.Tag);
                // Removing the node also removes the nodes under it, just as removing the item
                // drops its children from the tree.
                selected.Remove();
            }
        }

        private void Save(object sender, EventArgs e)
        {
            ConfigHelper.Save(_root, _path);
            // Setting DialogResult before Close makes ShowDialog return OK.
            DialogResult = DialogResult.OK;
            Close();
        }
    }
}
