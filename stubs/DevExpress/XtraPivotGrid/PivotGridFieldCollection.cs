// Stand-in for DevExpress.XtraPivotGrid.PivotGridFieldCollection (DevExpress.XtraPivotGrid): the
// fields of a pivot grid by name (in any case, as the data's columns); a missing field name gives Nothing.
using System.Collections.Generic;

namespace DevExpress.XtraPivotGrid
{
    public class PivotGridFieldCollection : List<PivotGridField>
    {
        private readonly PivotGridControl owner;

        public PivotGridFieldCollection(PivotGridControl owner) { this.owner = owner; }

        public PivotGridField this[string fieldName] { get { return Find(f => string.Equals(f.FieldName, fieldName, System.StringComparison.OrdinalIgnoreCase)); } }

        public new void Add(PivotGridField field) { field.Owner = owner; base.Add(field); owner.RefreshData(); }

        public PivotGridField Add(string fieldName, PivotArea area)
        {
            PivotGridField f = new PivotGridField(fieldName, area);
            Add(f);
            return f;
        }

        public void AddRange(PivotGridField[] fields) { foreach (PivotGridField f in fields) Add(f); }
    }
}
