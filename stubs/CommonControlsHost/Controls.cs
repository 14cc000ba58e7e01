// Stand-ins for the controls of the common controls' ActiveX server, which is not on this
// machine: each keeps what its let_ members set, records the calls that only a window would
// answer (Refresh, AboutBox, OLEDrag...), and answers the rest from what it holds. An XClass is
// bound to one of them the way COM activation would (see the README).
namespace CommonControlsHost {
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Runtime.InteropServices;

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class Control {
        // Rows are 240 twips high, a line of text at the default font.
        public const float RowHeight = 240;
        public readonly List<string> Calls = new List<string>();
        public stdole.IPictureDisp MouseIcon;
        public object ImageList, SelectedItem, DropHighlight;

        public void let_MouseIcon(stdole.IPictureDisp ppMouseIcon) { MouseIcon = ppMouseIcon; }
        public void let_ImageList(object ppImageList) { ImageList = ppImageList; }
        public void let_SelectedItem(ref object ppSelectedItem) { SelectedItem = ppSelectedItem; }
        public void let_DropHighlight(ref object ppNode) { DropHighlight = ppNode; }
        public void Refresh() { Calls.Add("Refresh"); }
        public void AboutBox() { Calls.Add("AboutBox"); }
        public void OLEDrag() { Calls.Add("OLEDrag"); }
        public void StartLabelEdit() { Calls.Add("StartLabelEdit"); }

        // The entry shown at y, or null below the last one.
        protected static T RowAt<T>(IList<T> rows, float y) where T : class {
            int row = (int)Math.Floor(y / RowHeight);
            return y >= 0 && row < rows.Count ? rows[row] : null;
        }
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class ListView : Control, mscomctl.ListView {
        public readonly ListItems ListItems = new ListItems();
        public object Icons, SmallIcons, ColumnHeaderIcons;
        public stdole.IPictureDisp Picture;

        public void let_Icons(object ppIcons) { Icons = ppIcons; }
        public void let_SmallIcons(object ppImageList) { SmallIcons = ppImageList; }
        public void let_ColumnHeaderIcons(object ppImageList) { ColumnHeaderIcons = ppImageList; }
        public void let_Picture(stdole.IPictureDisp ppPictureDisp) { Picture = ppPictureDisp; }

        private List<ListItem> Rows { get { return ListItems.Entries.Cast<ListItem>().ToList(); } }

        // Looks for the text from the item at Index (the first by default), whole or, with
        // fPartial 1 (lvwPartial), at its start, as the control does, ignoring case.
        public mscomctl.ListItem FindItem(string sz, ref object Where, ref object Index, ref object fPartial) {
            bool partial = !Collection.IsMissing(fPartial) && Convert.ToInt32(fPartial) == 1;
            int start = Collection.IsMissing(Index) ? 1 : ListItems.Position(Index);
            return Rows.GetRange(start - 1, ListItems.Count - start + 1).Find(item => item.Text != null &&
                (partial ? item.Text.StartsWith(sz, StringComparison.OrdinalIgnoreCase) : string.Equals(item.Text, sz, StringComparison.OrdinalIgnoreCase)));
        }
        public mscomctl.ListItem GetFirstVisible() { return RowAt(Rows, 0); }
        public mscomctl.ListItem HitTest(float x, float y) { return RowAt(Rows, y); }
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class Node : mscomctl.Node {
        public string Text;
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class TreeView : Control, mscomctl.TreeView {
        public readonly List<Node> Nodes = new List<Node>();
        public float Height = 10 * RowHeight;
        public stdole.IFontDisp Font;

        public void let_Font(stdole.IFontDisp ppFont) { Font = ppFont; }
        public mscomctl.Node HitTest(float x, float y) { return RowAt(Nodes, y); }
        public int GetVisibleCount() { return (int)(Height / RowHeight); }
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class Toolbar : Control, mscomctl.Toolbar {
        public List<string> Buttons = new List<string>();
        public readonly Dictionary<string, List<string>> Saved = new Dictionary<string, List<string>>();
        public object DisabledImageList, HotImageList;

        public void let_DisabledImageList(object ppDisabledImageList) { DisabledImageList = ppDisabledImageList; }
        public void let_HotImageList(object ppHotImageList) { HotImageList = ppHotImageList; }
        public void Customize() { Calls.Add("Customize"); }
        public void SaveToolbar(string Key, string Subkey, string Value) { Saved[Key + "\\" + Subkey + "\\" + Value] = new List<string>(Buttons); }
        public void RestoreToolbar(string Key, string Subkey, string Value) {
            List<string> saved;
            if (Saved.TryGetValue(Key + "\\" + Subkey + "\\" + Value, out saved))
                Buttons = new List<string>(saved);
        }
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class Slider : Control, mscomctl.Slider {
        public int SelStart, SelLength;
        public void ClearSel() { SelStart = 0; SelLength = 0; }
        public void DoClick() { Calls.Add("DoClick"); }
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class ProgressBar : Control, mscomctl.ProgressBar {
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class StatusBar : Control, mscomctl.StatusBar {
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class TabStrip : Control, mscomctl.TabStrip {
        public void DeselectAll() { Calls.Add("DeselectAll"); }
    }
}
