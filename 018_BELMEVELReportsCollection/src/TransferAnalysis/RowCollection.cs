/*
 * A serializable typed collection of transfer analysis IRow items that also declares
 * IRowCollection and ITypedList. Its text form is each row's ToString output joined without
 * separators.
 */
using System;
using System.Text;
using System.ComponentModel;

namespace BELMEVEL.Reports.Collection.TransferAnalysis {
	[Serializable]
	public class RowCollection : MyCollection<IRow>, IRowCollection, System.ComponentModel.ITypedList {

		#region Methods

		public override string ToString() {
			System.Text.StringBuilder s = new System.Text.StringBuilder();
			ForEach(delegate(IRow item) { s.Append(item.ToString()); });
			return s.ToString();
		}

		#endregion Methods
	}

}
