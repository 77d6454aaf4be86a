using System;

namespace BELMEVEL.Reports.Collection.ExciseMfg.FormEr6
{
    /// <summary>
    /// One line of the ER-6 return; RowCollection prints each line's Description.
    /// </summary>
    [Serializable]
    public class Row
    {
        private string mDescription;

        public string Description
        {
            get { return this.mDescription; }
            set { this.mDescription = value; }
        }
    }
}
