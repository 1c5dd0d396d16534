// Stand-in for DevExpress.XtraEditors (editors, labels, buttons, panels, lists, forms), written from the callers in this
// tree, on plain Windows Forms controls.
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Mask;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public enum LabelAutoSizeMode { Default, None, Horizontal, Vertical }
    public enum HighlightStyle { Default, Standard, Skinned }
    public enum HotTrackSelectMode { SelectItemOnHotTrack, SelectItemOnHotTrackEx, SelectItemOnClick }
    public enum SplitFixedPanel { None, Panel1, Panel2 }

    /// <summary>Copies an appearance's colours and font onto a control where they are set.</summary>
    internal static class AppearanceApplier
    {
        public static void Apply(AppearanceObject a, Control c)
        {
            if (a == null || c == null) return;
            if (a.Font != null) c.Font = a.Font;
            if (!a.ForeColor.IsEmpty) c.ForeColor = a.ForeColor;
            if (!a.BackColor.IsEmpty && a.BackColor.A == 255) c.BackColor = a.BackColor;
        }

        public static HorizontalAlignment ToHorizontal(HorzAlignment h, HorizontalAlignment fallback)
        {
            switch (h)
            {
                case HorzAlignment.Near: return HorizontalAlignment.Left;
                case HorzAlignment.Center: return HorizontalAlignment.Center;
                case HorzAlignment.Far: return HorizontalAlignment.Right;
                default: return fallback;
            }
        }

        public static ContentAlignment ToContent(HorzAlignment h, ContentAlignment fallback)
        {
            switch (h)
            {
                case HorzAlignment.Near: return ContentAlignment.MiddleLeft;
                case HorzAlignment.Center: return ContentAlignment.MiddleCenter;
                case HorzAlignment.Far: return ContentAlignment.MiddleRight;
                default: return fallback;
            }
        }
    }

    /// <summary>Base of the suite's controls: tool tip and look and feel.</summary>
    public partial class BaseControl : Control
    {
        private readonly UserLookAndFeel lookAndFeel = new UserLookAndFeel();
        public BaseControl() { SetStyle(ControlStyles.SupportsTransparentBackColor, true); }
        public UserLookAndFeel LookAndFeel { get { return lookAndFeel; } }
        public string ToolTip { get; set; }
        public string ToolTipTitle { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }
        public ToolTipController ToolTipController { get; set; }
    }

    /// <summary>An editor: holds EditValue and shows its text; its settings are in Properties.</summary>
    public partial class BaseEdit : BaseControl, ISupportInitialize
    {
        private RepositoryItem properties;
        private object editValue;
        private bool settingValue;
        public event EventHandler EditValueChanged;
        public event ChangingEventHandler EditValueChanging;

        public BaseEdit()
        {
            properties = CreateRepositoryItem();
            properties.PropertiesChanged += (s, e) => OnPropertiesChanged();
        }

        protected virtual RepositoryItem CreateRepositoryItem() { return new RepositoryItem(); }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public RepositoryItem Properties { get { return properties; } }

        public bool EnterMoveNextControl { get; set; }
        public object MenuManager { get; set; }

        [Bindable(true)]
        public virtual object EditValue
        {
            get { return editValue; }
            set
            {
                if (Equals(editValue, value) && (value == null || editValue == null || editValue.GetType() == value.GetType())) { ShowValue(); return; }
                if (!properties.RaiseEditValueChanging(this, editValue, value)) return;
                if (EditValueChanging != null)
                {
                    ChangingEventArgs e = new ChangingEventArgs(editValue, value);
                    EditValueChanging(this, e);
                    if (e.Cancel) return;
                }
                editValue = value;
                ShowValue();
                OnEditValueChanged();
            }
        }


        protected virtual void OnEditValueChanged()
        {
            if (EditValueChanged != null) EditValueChanged(this, EventArgs.Empty);
            properties.RaiseEditValueChanged(this);
        }

        /// <summary>Sets the value from what the user typed, without rewriting the box.</summary>
        protected void SetValueFromText(object value)
        {
            settingValue = true;
            try { EditValue = value; } finally { settingValue = false; }
        }

        protected bool SettingValueFromText { get { return settingValue; } }

        public virtual string DisplayText { get { return properties.GetDisplayText(editValue); } }

        protected virtual void ShowValue() { }
        protected virtual void OnPropertiesChanged() { }

        public bool ReadOnly { get { return properties.ReadOnly; } set { properties.ReadOnly = value; } }
        public virtual void Reset() { EditValue = null; }
        public void BeginInit() { }
        public void EndInit() { OnPropertiesChanged(); ShowValue(); }

        protected override bool ProcessDialogKey(Keys keyData)
        {
            if (EnterMoveNextControl && keyData == Keys.Enter)
            {
                // The key goes to KeyDown first; focus moves on only when the handler leaves it unhandled.
                KeyEventArgs e = new KeyEventArgs(keyData);
                OnKeyDown(e);
                if (!e.Handled)
                {
                    // From the editor's last inner control, so focus leaves the editor rather than entering its own box.
                    Control last = this;
                    for (Control n = GetNextControl(this, true); n != null; n = GetNextControl(n, true)) last = n;
                    Form f = FindForm(); if (f != null) f.SelectNextControl(last, true, true, true, true);
                }
                return true;
            }
            return base.ProcessDialogKey(keyData);
        }
    }


    /// <summary>A one-line text editor on a TextBox: Text and EditValue go together; a numeric or
    /// regular-expression mask keeps out what does not fit.</summary>
    public partial class TextEdit : BaseEdit
    {
        internal readonly TextBox Box;
        private readonly Label nullTextLabel;
        private bool showingValue;

        public TextEdit()
        {
            Box = new TextBox { Dock = DockStyle.Fill, BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle };
            Box.TextChanged += (s, e) => { if (!showingValue) OnBoxTextChanged(); };
            Box.KeyPress += (s, e) => { OnBoxKeyPress(e); if (!e.Handled) OnKeyPress(e); };
            Box.KeyDown += (s, e) => OnKeyDown(e);
            Box.KeyUp += (s, e) => OnKeyUp(e);
            Box.Click += (s, e) => OnClick(e);
            Box.DoubleClick += (s, e) => OnDoubleClick(e);
            Box.MouseDown += (s, e) => OnMouseDown(e);
            Box.MouseUp += (s, e) => OnMouseUp(e);
            Box.GotFocus += (s, e) => OnGotFocus(e);
            Box.Enter += (s, e) => OnEnter(e);
            Box.Leave += (s, e) => OnLeave(e);
            Box.LostFocus += (s, e) => OnLostFocus(e);
            Box.Validating += (s, e) => OnValidating(e);
            Box.Validated += (s, e) => OnValidated(e);
            Controls.Add(Box);
            // Properties.NullText shows greyed over an empty box that has no focus.
            nullTextLabel = new Label { Dock = DockStyle.Fill, ForeColor = SystemColors.GrayText, Visible = false };
            nullTextLabel.Click += (s, e) => Box.Focus();
            Controls.Add(nullTextLabel);
            nullTextLabel.BringToFront();
            Box.TextChanged += (s, e) => ShowNullText();
            Box.Enter += (s, e) => ShowNullText();
            Box.Leave += (s, e) => ShowNullText();
            Size = new Size(100, 20);
            BackColor = SystemColors.Window;
            // Focus given to the editor (tab order, Enter) goes to its box.
            SetStyle(ControlStyles.Selectable, false);
        }

        private void ShowNullText()
        {
            if (nullTextLabel == null) return;
            string nullText = Properties.NullText;
            nullTextLabel.Text = nullText;
            nullTextLabel.Font = Box.Font;
            nullTextLabel.BackColor = Box.BackColor;
            nullTextLabel.TextAlign = Box.TextAlign == HorizontalAlignment.Right ? ContentAlignment.MiddleRight : Box.TextAlign == HorizontalAlignment.Center ? ContentAlignment.MiddleCenter : ContentAlignment.MiddleLeft;
            nullTextLabel.Visible = !string.IsNullOrEmpty(nullText) && Box.Text.Length == 0 && !Box.Focused;
        }

        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemTextEdit(); }
        public new RepositoryItemTextEdit Properties { get { return (RepositoryItemTextEdit)base.Properties; } }

        public override string Text
        {
            get { return Box == null ? base.Text : Box.Text; }
            set { if (Box == null) { base.Text = value; return; } EditValue = value; }
        }

        public int SelectionStart { get { return Box.SelectionStart; } set { Box.SelectionStart = value; } }
        public int SelectionLength { get { return Box.SelectionLength; } set { Box.SelectionLength = value; } }
        public void Select(int start, int length) { Box.Select(start, length); }
        public new bool Focus() { return Box.Focus(); }
        public override bool Focused { get { return Box.Focused; } }

        protected virtual void OnBoxTextChanged()
        {
            object value = Box.Text;
            SetValueFromText(value);
            OnTextChanged(EventArgs.Empty);
        }

        private void OnBoxKeyPress(KeyPressEventArgs e)
        {
            if (char.IsControl(e.KeyChar)) return;
            if (Properties.ReadOnly) { e.Handled = true; return; }
            MaskProperties m = Properties.Mask;
            if (m.MaskType == MaskType.None) return;
            string next = Box.Text.Substring(0, Box.SelectionStart) + e.KeyChar + Box.Text.Substring(Box.SelectionStart + Box.SelectionLength);
            if (m.MaskType == MaskType.Numeric)
            {
                if (!(char.IsDigit(e.KeyChar) || e.KeyChar == '.' || e.KeyChar == ',' || e.KeyChar == '-' || e.KeyChar == '/' || e.KeyChar == '٫')) e.Handled = true;
                else if (char.IsDigit(e.KeyChar) && !m.Accepts(next.Replace(",", ""))) e.Handled = true;
            }
            else if ((m.MaskType == MaskType.RegEx || m.MaskType == MaskType.Regular) && !m.Accepts(next) && !PrefixFits(m, next)) e.Handled = true;
        }

        private static bool PrefixFits(MaskProperties m, string text)
        {
            // A partly typed value is let in while some longer text of the same start could still match.
            try { return System.Text.RegularExpressions.Regex.IsMatch(text, "^(?:" + m.EditMask + ")") || text.Length < 2; } catch { return true; }
        }

        protected override void ShowValue()
        {
            if (SettingValueFromText) return;
            showingValue = true;
            try
            {
                object v = EditValue;
                string text = v == null || v == DBNull.Value ? "" : Properties.DisplayFormat.GetDisplayText(v);
                if (Box.Text != text) { Box.Text = text; OnTextChanged(EventArgs.Empty); }
            }
            finally { showingValue = false; }
        }

        protected override void OnPropertiesChanged()
        {
            RepositoryItemTextEdit p = Properties;
            Box.PasswordChar = p.PasswordChar;
            Box.UseSystemPasswordChar = p.UseSystemPasswordChar;
            Box.ReadOnly = p.ReadOnly;
            if (p.MaxLength > 0) Box.MaxLength = p.MaxLength;
            Box.CharacterCasing = p.CharacterCasing;
            Box.BorderStyle = p.BorderStyle == BorderStyles.NoBorder ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle;
            AppearanceApplier.Apply(p.Appearance, Box);
            if (p.Appearance.Font != null) Font = p.Appearance.Font;
            Box.TextAlign = AppearanceApplier.ToHorizontal(p.Appearance.TextOptions.HAlignment, Box.TextAlign);
            if (!Enabled) AppearanceApplier.Apply(p.AppearanceDisabled, Box);
            ShowNullText();
        }

        protected override void OnEnabledChanged(EventArgs e) { base.OnEnabledChanged(e); OnPropertiesChanged(); }
        // The editor shows its BackColor through the box it paints with.
        protected override void OnBackColorChanged(EventArgs e) { base.OnBackColorChanged(e); if (Box != null && BackColor.A == 255) { Box.BackColor = BackColor; ShowNullText(); } }
        protected override void OnRightToLeftChanged(EventArgs e) { base.OnRightToLeftChanged(e); Box.RightToLeft = RightToLeft; }
    }

    /// <summary>A text editor with several lines.</summary>
    public partial class MemoEdit : TextEdit
    {
        public MemoEdit() { Box.Multiline = true; Box.ScrollBars = ScrollBars.Vertical; Box.AcceptsReturn = true; Size = new Size(100, 96); }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemMemoEdit(); }
        public new RepositoryItemMemoEdit Properties { get { return (RepositoryItemMemoEdit)base.Properties; } }
    }

    /// <summary>A text editor with buttons beside the box; a click raises ButtonClick with the button.</summary>
    public partial class ButtonEdit : TextEdit
    {
        private readonly FlowLayoutPanel buttonPanel;
        public event ButtonPressedEventHandler ButtonClick;
        public event ButtonPressedEventHandler ButtonPressed;

        public ButtonEdit()
        {
            buttonPanel = new FlowLayoutPanel { Dock = DockStyle.Right, AutoSize = true, AutoSizeMode = AutoSizeMode.GrowAndShrink, WrapContents = false, Margin = Padding.Empty, Padding = Padding.Empty };
            Controls.Add(buttonPanel);
            Properties.Buttons.Changed += (s, e) => BuildButtons();
            if (Properties.Buttons.Count == 0 && AddsDefaultButton) Properties.Buttons.AddAuto(new EditorButton(DefaultButtonKind));
            BuildButtons();
        }

        protected virtual bool AddsDefaultButton { get { return true; } }
        protected virtual ButtonPredefines DefaultButtonKind { get { return ButtonPredefines.Ellipsis; } }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemButtonEdit(); }
        public new RepositoryItemButtonEdit Properties { get { return (RepositoryItemButtonEdit)base.Properties; } }

        private void BuildButtons()
        {
            if (buttonPanel == null) return;
            buttonPanel.Controls.Clear();
            foreach (EditorButton b in Properties.Buttons)
            {
                if (!b.Visible) continue;
                EditorButton eb = b;
                Button btn = new Button { Text = b.Glyph, Image = b.Image, Width = b.Width > 0 ? b.Width : 22, Height = Math.Max(18, Height - 2), Enabled = b.Enabled, Margin = Padding.Empty, Tag = b, FlatStyle = FlatStyle.Standard };
                btn.Click += (s, e) => PerformClick(eb);
                buttonPanel.Controls.Add(btn);
            }
        }

        /// <summary>Raises ButtonPressed and ButtonClick for the button, as a click on it does.</summary>
        public virtual void PerformClick(EditorButton button)
        {
            if (button == null || !button.Enabled) return;
            ButtonPressedEventArgs e = new ButtonPressedEventArgs(button);
            if (ButtonPressed != null) ButtonPressed(this, e);
            if (ButtonClick != null) ButtonClick(this, e);
            Properties.RaiseButtonClick(this, button);
        }

        protected override void OnPropertiesChanged()
        {
            base.OnPropertiesChanged();
            Box.ReadOnly = Properties.ReadOnly || Properties.TextEditStyle != TextEditStyles.Standard;
            Box.Visible = Properties.TextEditStyle != TextEditStyles.HideTextEditor;
            BuildButtons();
        }
    }

    /// <summary>A button editor that opens a drop-down window under the box.</summary>
    public partial class PopupBaseEdit : ButtonEdit
    {
        private ToolStripDropDown dropDown;
        public event EventHandler QueryPopUp;
        public event EventHandler Popup;
        public event EventHandler Closed;

        protected override ButtonPredefines DefaultButtonKind { get { return ButtonPredefines.Combo; } }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemPopupBase(); }
        public new RepositoryItemPopupBase Properties { get { return (RepositoryItemPopupBase)base.Properties; } }

        public override void PerformClick(EditorButton button)
        {
            if (button != null && (button.Kind == ButtonPredefines.Combo || button.Kind == ButtonPredefines.DropDown) && !Properties.ReadOnly) { ShowPopup(); return; }
            base.PerformClick(button);
        }

        /// <summary>The control the drop-down shows; null for none.</summary>
        protected virtual Control CreatePopupContent() { return null; }


        public void ShowPopup()
        {
            if (QueryPopUp != null) QueryPopUp(this, EventArgs.Empty);
            Control content = CreatePopupContent();
            if (content == null) return;
            ClosePopup();
            content.Width = Math.Max(Width, content.Width);
            ToolStripControlHost host = new ToolStripControlHost(content) { AutoSize = false, Size = content.Size, Margin = Padding.Empty, Padding = Padding.Empty };
            dropDown = new ToolStripDropDown { Padding = Padding.Empty };
            dropDown.Items.Add(host);
            dropDown.Closed += (s, e) => { if (Closed != null) Closed(this, EventArgs.Empty); };
            dropDown.Show(this, new Point(0, Height));
            if (Popup != null) Popup(this, EventArgs.Empty);
            content.Focus();
        }

        /// <summary>F4 and Alt+Down open the drop-down when KeyDown's handlers leave the key.</summary>
        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (!e.Handled && (e.KeyData == Keys.F4 || e.KeyData == (Keys.Alt | Keys.Down)) && !Properties.ReadOnly) { e.Handled = true; ShowPopup(); }
        }

        public void ClosePopup() { if (dropDown != null) { dropDown.Close(); dropDown.Dispose(); dropDown = null; } }

        /// <summary>The drop-down, open or closed by itself, goes with its editor, not to a finalizer.</summary>
        protected override void Dispose(bool disposing) { if (disposing) ClosePopup(); base.Dispose(disposing); }

        /// <summary>The open drop-down, or null.</summary>
        protected internal ToolStripDropDown PopupForm { get { return dropDown; } }
    }

    /// <summary>A combo box: lists Properties.Items; picking one sets EditValue to it.</summary>
    public partial class ComboBoxEdit : PopupBaseEdit
    {
        public event EventHandler SelectedIndexChanged;
        public event EventHandler SelectedValueChanged;
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemComboBox(); }
        public new RepositoryItemComboBox Properties { get { return (RepositoryItemComboBox)base.Properties; } }

        public object SelectedItem { get { return Properties.Items.Contains(EditValue) ? EditValue : null; } set { EditValue = value; } }
        public int SelectedIndex
        {
            get { return EditValue == null ? -1 : Properties.Items.IndexOf(EditValue); }
            set { EditValue = value >= 0 && value < Properties.Items.Count ? Properties.Items[value] : null; }
        }

        protected override void OnEditValueChanged()
        {
            base.OnEditValueChanged();
            if (SelectedIndexChanged != null) SelectedIndexChanged(this, EventArgs.Empty);
            if (SelectedValueChanged != null) SelectedValueChanged(this, EventArgs.Empty);
        }

        protected override Control CreatePopupContent()
        {
            ListBox list = new ListBox { Height = Math.Min(Properties.Items.Count, 10) * 16 + 6, IntegralHeight = false, Font = Font, RightToLeft = RightToLeft };
            foreach (object o in Properties.Items) list.Items.Add(o);
            if (SelectedIndex >= 0) list.SelectedIndex = SelectedIndex;
            EventHandler pick = (s, e) => { if (list.SelectedIndex >= 0) { SelectedIndex = list.SelectedIndex; ClosePopup(); } };
            list.Click += pick;
            list.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) pick(s, e); };
            return list;
        }
    }

    /// <summary>A lookup: lists the rows of Properties.DataSource; picking one sets EditValue to its
    /// ValueMember and shows its DisplayMember.</summary>
    public partial class LookUpEditBase : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemLookUpEdit(); }
        protected override bool AddsDefaultButton { get { return false; } }
        public new RepositoryItemLookUpEditBase Properties { get { return (RepositoryItemLookUpEditBase)base.Properties; } }
    }

    public partial class LookUpEdit : LookUpEditBase
    {
        public LookUpEdit()
        {
            if (Properties.Buttons.Count == 0) Properties.Buttons.AddAuto(new EditorButton(ButtonPredefines.Combo));
            Box.ReadOnly = true;
        }

        public new RepositoryItemLookUpEdit Properties { get { return (RepositoryItemLookUpEdit)base.Properties; } }

        public override string Text
        {
            get { return Box.Text; }
            set { object key = Properties.GetKeyValueByDisplayText(value); if (key != null) EditValue = key; }
        }

        /// <summary>The row whose value is EditValue.</summary>
        public object GetSelectedDataRow() { return Properties.GetRowByKeyValue(EditValue); }

        public int ItemIndex
        {
            get { object row = GetSelectedDataRow(); return row == null ? -1 : Properties.GetRows().IndexOf(row); }
            set { IList rows = Properties.GetRows(); EditValue = value >= 0 && value < rows.Count ? Properties.GetFieldValue(rows[value], Properties.ValueMember) : null; }
        }

        public override string DisplayText { get { return Properties.GetDisplayText(EditValue); } }

        protected override void ShowValue()
        {
            Box.Text = Properties.GetDisplayText(EditValue);
        }

        protected override void OnBoxTextChanged() { OnTextChanged(EventArgs.Empty); }

        protected override void OnPropertiesChanged()
        {
            base.OnPropertiesChanged();
            Box.ReadOnly = true;
            if (Box != null) ShowValue();
        }

        protected override Control CreatePopupContent()
        {
            IList rows = Properties.GetRows();
            DataGridView g = new DataGridView
            {
                ReadOnly = true, AllowUserToAddRows = false, AllowUserToDeleteRows = false, RowHeadersVisible = false,
                SelectionMode = DataGridViewSelectionMode.FullRowSelect, MultiSelect = false, AutoGenerateColumns = false,
                Height = Math.Min(rows.Count, 10) * 22 + 26, Width = Math.Max(Width, 200), RightToLeft = RightToLeft, Font = Font,
                AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            };
            LookUpColumnInfo[] cols = Properties.Columns.Cast<LookUpColumnInfo>().Where(c => c.Visible).ToArray();
            if (cols.Length == 0) cols = new[] { new LookUpColumnInfo(Properties.DisplayMember, Properties.DisplayMember) };
            foreach (LookUpColumnInfo c in cols)
                g.Columns.Add(new DataGridViewTextBoxColumn { DataPropertyName = c.FieldName, HeaderText = c.Caption, Name = c.FieldName });
            g.ColumnHeadersVisible = Properties.ShowHeader || Properties.Columns.Count > 0;
            g.BindingContext = new BindingContext();
            g.DataSource = rows;
            EventHandler pick = (s, e) =>
            {
                if (g.CurrentRow == null || g.CurrentRow.Index >= rows.Count) return;
                EditValue = Properties.GetFieldValue(rows[g.CurrentRow.Index], Properties.ValueMember);
                ClosePopup();
            };
            g.CellClick += (s, e) => { if (e.RowIndex >= 0) pick(s, e); };
            g.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) { e.Handled = true; pick(s, e); } };
            return g;
        }
    }

    /// <summary>A label: shows its text with its appearance.</summary>
    public partial class LabelControl : Label
    {
        private readonly AppearanceObject appearance = new AppearanceObject();
        private readonly UserLookAndFeel lookAndFeel = new UserLookAndFeel();
        private LabelAutoSizeMode autoSizeMode = LabelAutoSizeMode.Default;
        public LabelControl()
        {
            AutoSize = true;
            appearance.Changed += (s, e) => ApplyAppearance();
        }
        public AppearanceObject Appearance { get { return appearance; } }
        public UserLookAndFeel LookAndFeel { get { return lookAndFeel; } }
        public new LabelAutoSizeMode AutoSizeMode
        {
            get { return autoSizeMode; }
            set { autoSizeMode = value; AutoSize = value == LabelAutoSizeMode.Default || value == LabelAutoSizeMode.Horizontal; }
        }
        public string ToolTip { get; set; }
        private void ApplyAppearance()
        {
            AppearanceApplier.Apply(appearance, this);
            TextAlign = AppearanceApplier.ToContent(appearance.TextOptions.HAlignment, TextAlign);
            if (appearance.Image != null) Image = appearance.Image;
        }
    }

    /// <summary>A push button with the suite's appearance settings.</summary>
    public partial class SimpleButton : Button
    {
        private readonly AppearanceObject appearance = new AppearanceObject();
        private readonly UserLookAndFeel lookAndFeel = new UserLookAndFeel();
        private ImageLocation imageLocation;
        public SimpleButton()
        {
            appearance.Changed += (s, e) => AppearanceApplier.Apply(appearance, this);
        }
        public AppearanceObject Appearance { get { return appearance; } }
        public UserLookAndFeel LookAndFeel { get { return lookAndFeel; } }
        public string ToolTip { get; set; }
        public string ToolTipTitle { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }
        public bool AllowFocus { get { return GetStyle(ControlStyles.Selectable); } set { SetStyle(ControlStyles.Selectable, value); } }
        public ImageLocation ImageLocation
        {
            get { return imageLocation; }
            set
            {
                imageLocation = value;
                switch (value)
                {
                    case ImageLocation.MiddleLeft: ImageAlign = ContentAlignment.MiddleLeft; TextImageRelation = TextImageRelation.ImageBeforeText; break;
                    case ImageLocation.MiddleRight: ImageAlign = ContentAlignment.MiddleRight; TextImageRelation = TextImageRelation.TextBeforeImage; break;
                    case ImageLocation.TopCenter: ImageAlign = ContentAlignment.TopCenter; TextImageRelation = TextImageRelation.ImageAboveText; break;
                    default: ImageAlign = ContentAlignment.MiddleCenter; break;
                }
            }
        }
    }

    /// <summary>A panel with a border of the suite's kinds.</summary>
    public partial class PanelControl : Panel, ISupportInitialize
    {
        private readonly AppearanceObject appearance = new AppearanceObject();
        private readonly UserLookAndFeel lookAndFeel = new UserLookAndFeel();
        private BorderStyles borderStyle;
        public PanelControl() { appearance.Changed += (s, e) => AppearanceApplier.Apply(appearance, this); }
        public AppearanceObject Appearance { get { return appearance; } }
        public UserLookAndFeel LookAndFeel { get { return lookAndFeel; } }
        public new BorderStyles BorderStyle
        {
            get { return borderStyle; }
            set { borderStyle = value; base.BorderStyle = value == BorderStyles.NoBorder ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle; }
        }
        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A group box with a caption and the suite's appearance settings.</summary>
    public partial class GroupControl : GroupBox, ISupportInitialize
    {
        private readonly AppearanceObject appearance = new AppearanceObject();
        private readonly AppearanceObject appearanceCaption = new AppearanceObject();
        private readonly UserLookAndFeel lookAndFeel = new UserLookAndFeel();
        public GroupControl()
        {
            appearance.Changed += (s, e) => AppearanceApplier.Apply(appearance, this);
        }
        public AppearanceObject Appearance { get { return appearance; } }
        public AppearanceObject AppearanceCaption { get { return appearanceCaption; } }
        public UserLookAndFeel LookAndFeel { get { return lookAndFeel; } }
        public BorderStyles BorderStyle { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>One side of a SplitContainerControl.</summary>
    public partial class SplitGroupPanel : Panel
    {
    }

    /// <summary>Two panels side by side (Horizontal) or one above the other, with a splitter.</summary>
    public partial class SplitContainerControl : ContainerControl, ISupportInitialize
    {
        private readonly SplitContainer split;
        private readonly SplitGroupPanel panel1 = new SplitGroupPanel { Dock = DockStyle.Fill, Name = "Panel1" };
        private readonly SplitGroupPanel panel2 = new SplitGroupPanel { Dock = DockStyle.Fill, Name = "Panel2" };
        private readonly UserLookAndFeel lookAndFeel = new UserLookAndFeel();
        private SplitFixedPanel fixedPanel = SplitFixedPanel.Panel1;
        private int splitterPosition = 100;
        private bool horizontal = true;

        public SplitContainerControl()
        {
            split = new SplitContainer { Dock = DockStyle.Fill };
            split.Panel1.Controls.Add(panel1);
            split.Panel2.Controls.Add(panel2);
            Controls.Add(split);
            Size = new Size(300, 200);
            Apply();
        }

        public SplitGroupPanel Panel1 { get { return panel1; } }
        public SplitGroupPanel Panel2 { get { return panel2; } }
        public UserLookAndFeel LookAndFeel { get { return lookAndFeel; } }
        public BorderStyles BorderStyle { get; set; }
        public bool Horizontal { get { return horizontal; } set { horizontal = value; Apply(); } }
        public SplitFixedPanel FixedPanel { get { return fixedPanel; } set { fixedPanel = value; Apply(); } }
        public int SplitterPosition { get { return splitterPosition; } set { splitterPosition = value; Apply(); } }
        public void BeginInit() { }
        public void EndInit() { Apply(); }

        protected override void OnSizeChanged(EventArgs e) { base.OnSizeChanged(e); Apply(); }

        private void Apply()
        {
            if (split == null) return;
            split.Orientation = horizontal ? Orientation.Vertical : Orientation.Horizontal;
            split.FixedPanel = fixedPanel == SplitFixedPanel.Panel2 ? System.Windows.Forms.FixedPanel.Panel2 : fixedPanel == SplitFixedPanel.Panel1 ? System.Windows.Forms.FixedPanel.Panel1 : System.Windows.Forms.FixedPanel.None;
            int total = horizontal ? split.Width : split.Height;
            int pos = fixedPanel == SplitFixedPanel.Panel2 ? total - splitterPosition - split.SplitterWidth : splitterPosition;
            if (pos > 0 && pos < total - split.SplitterWidth) { try { split.SplitterDistance = pos; } catch (Exception) { } }
        }
    }

    /// <summary>A list box with the suite's appearance settings.</summary>
    public partial class ListBoxControl : ListBox
    {
        private readonly AppearanceObject appearance = new AppearanceObject();
        public ListBoxControl() { IntegralHeight = false; appearance.Changed += (s, e) => AppearanceApplier.Apply(appearance, this); }
        public AppearanceObject Appearance { get { return appearance; } }
        public bool HotTrackItems { get; set; }
        public HighlightStyle HighlightedItemStyle { get; set; }
        public HotTrackSelectMode HotTrackSelectMode { get; set; }
        public string ToolTip { get; set; }
        public object GetItem(int index) { return index >= 0 && index < Items.Count ? Items[index] : null; }
        public object GetItemValue(int index) { object o = GetItem(index); return o == null ? null : FilterItemOnProperty(o, ValueMember); }
        public string GetItemText(int index) { object o = GetItem(index); return o == null ? null : GetItemText(o); }
    }

    /// <summary>A list with a check box on each item; lists DataSource's rows or Items.</summary>
    public partial class CheckedListBoxControl : CheckedListBox
    {
        private readonly AppearanceObject appearance = new AppearanceObject();
        public CheckedListBoxControl() { IntegralHeight = false; appearance.Changed += (s, e) => AppearanceApplier.Apply(appearance, this); }
        public AppearanceObject Appearance { get { return appearance; } }
        public bool HotTrackItems { get; set; }
        public HighlightStyle HighlightedItemStyle { get; set; }
        public HotTrackSelectMode HotTrackSelectMode { get; set; }
        public SortOrder SortOrder { get; set; }
        public string ToolTip { get; set; }
        public string ToolTipTitle { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }

        /// <summary>The item at the index, or null past the end.</summary>
        public object GetItem(int index) { return index >= 0 && index < Items.Count ? Items[index] : null; }
        public object GetItemValue(int index) { object o = GetItem(index); return o == null ? null : FilterItemOnProperty(o, ValueMember); }
        public string GetItemText(int index) { object o = GetItem(index); return o == null ? null : GetItemText(o); }
        public void UnCheckAll() { for (int i = 0; i < Items.Count; i++) SetItemCheckState(i, CheckState.Unchecked); }
    }

    /// <summary>A form with the suite's look and feel.</summary>
    public partial class XtraForm : Form
    {
        private readonly UserLookAndFeel lookAndFeel = new UserLookAndFeel();
        public UserLookAndFeel LookAndFeel { get { return lookAndFeel; } }
    }

    /// <summary>A user control with the suite's look and feel.</summary>
    public partial class XtraUserControl : UserControl
    {
        private readonly UserLookAndFeel lookAndFeel = new UserLookAndFeel();
        public UserLookAndFeel LookAndFeel { get { return lookAndFeel; } }
    }

    public partial class XtraMessageBox
    {
        public static DialogResult Show(string text) { return MessageBox.Show(text); }
        public static DialogResult Show(string text, string caption) { return MessageBox.Show(text, caption); }
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) { return MessageBox.Show(text, caption, buttons, icon); }
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) { return MessageBox.Show(owner, text, caption, buttons, icon); }
    }
}
