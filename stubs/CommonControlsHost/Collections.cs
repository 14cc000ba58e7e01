// Stand-ins for the collections of the common controls' ActiveX server, which is not on this
// machine: list items, sub-items, images and tabs. Each keeps its entries for real, by position
// (from 1) and by key, and answers a missing one with the control's error. An XClass is bound to
// one of them the way COM activation would (see the README).
namespace CommonControlsHost {
    using System;
    using System.Collections;
    using System.Collections.Generic;
    using System.Runtime.InteropServices;

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class Collection {
        public readonly ArrayList Entries = new ArrayList();
        private readonly List<string> keys = new List<string>();

        public int Count { get { return Entries.Count; } }

        public static bool IsMissing(object value) { return value == null || value is System.Reflection.Missing; }

        // The position (from 1) of an entry given by its position or its key.
        public int Position(object Index) {
            if (Index is string) {
                int found = keys.IndexOf((string)Index);
                if (found < 0)
                    throw new COMException("Element not found", unchecked((int)0x800A8B11));
                return found + 1;
            }
            int position = Convert.ToInt32(Index);
            if (position < 1 || position > Entries.Count)
                throw new COMException("Index out of bounds", unchecked((int)0x800A8B10));
            return position;
        }

        protected object Insert(object Index, object Key, object entry) {
            string key = IsMissing(Key) ? null : (string)Key;
            if (key != null && keys.Contains(key))
                throw new COMException("Key is not unique in collection", unchecked((int)0x800A8B12));
            int at = IsMissing(Index) ? Entries.Count : Convert.ToInt32(Index) - 1;
            if (at < 0 || at > Entries.Count)
                throw new COMException("Index out of bounds", unchecked((int)0x800A8B10));
            Entries.Insert(at, entry);
            keys.Insert(at, key);
            return entry;
        }

        protected object Item(object Index) { return Entries[Position(Index) - 1]; }

        protected void Replace(object Index, object entry) { Entries[Position(Index) - 1] = entry; }

        public void Remove(ref object Index) {
            int at = Position(Index) - 1;
            Entries.RemoveAt(at);
            keys.RemoveAt(at);
        }

        public void Clear() {
            Entries.Clear();
            keys.Clear();
        }

        // Reached directly only: an enumerator cannot cross the COM bridge on Mono.
        public IEnumerator GetEnumerator() { return Entries.GetEnumerator(); }
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class ListItem : mscomctl.ListItem {
        public string Key, Text;
        public object Tag;
        public void let_Tag(object pvTag) { Tag = pvTag; }
        /// <summary>
        /// CreateDragImage gives null in this stub, whereas the control builds a drag image of the
        /// item.
        /// </summary>
        public stdole.IPictureDisp CreateDragImage() { return null; }
        public bool EnsureVisible() { return true; }
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class ListItems : Collection, mscomctl.ListItems {
        /// <summary>
        /// Icon and SmallIcon are ignored in this stub, while the control's Add sets the item's
        /// icons from them.
        /// </summary>
        public mscomctl.ListItem Add(ref object Index, ref object Key, ref object Text, ref object Icon, ref object SmallIcon) {
            return (ListItem)Insert(Index, Key, new ListItem { Key = Key as string, Text = Text as string });
        }
        public mscomctl.ListItem get_Item(ref object Index) { return (ListItem)Item(Index); }
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class ListSubItem : mscomctl.ListSubItem {
        public string Key, Text;
        public object Tag;
        public void let_Tag(object pvTag) { Tag = pvTag; }
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class ListSubItems : Collection, mscomctl.ListSubItems {
        /// <summary>
        /// ReportIcon and ToolTipText are ignored here, while the control sets them on the new
        /// sub-item.
        /// </summary>
        public mscomctl.ListSubItem Add(ref object Index, ref object Key, ref object Text, ref object ReportIcon, ref object ToolTipText) {
            return (ListSubItem)Insert(Index, Key, new ListSubItem { Key = Key as string, Text = Text as string });
        }
        public mscomctl.ListSubItem get_Item(ref object Index) { return (ListSubItem)Item(Index); }
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class ListImage : mscomctl.ListImage {
        public string Key;
        public object Picture;
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class ListImages : Collection, mscomctl.ListImages {
        public mscomctl.ListImage Add(ref object Index, ref object Key, ref object Picture) {
            return (ListImage)Insert(Index, Key, new ListImage { Key = Key as string, Picture = Picture });
        }
        public mscomctl.ListImage get_Item(ref object Index) { return (ListImage)Item(Index); }
        public void set_Item(ref object Index, mscomctl.ListImage Item) { Replace(Index, Item); }
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class Tab : mscomctl.Tab {
        public string Key, Caption;
        public object Tag;
        public void let_Tag(object pvTag) { Tag = pvTag; }
    }

    [ComVisible(true), ClassInterface(ClassInterfaceType.None)]
    public class Tabs : Collection, mscomctl.Tabs {
        /// <summary>
        /// pvImage is ignored in this stub, while the control sets the tab's image from it.
        /// </summary>
        public mscomctl.Tab Add(ref object pvIndex, ref object pvKey, ref object pvCaption, ref object pvImage) {
            return (Tab)Insert(pvIndex, pvKey, new Tab { Key = pvKey as string, Caption = pvCaption as string });
        }
        public mscomctl.Tab get_Item(ref object pvIndex) { return (Tab)Item(pvIndex); }
        public void set_Item(ref object pvIndex, mscomctl.Tab ppTab) { Replace(pvIndex, ppTab); }
    }
}
