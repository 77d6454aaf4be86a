/*
 * Defines a stock row giving the quantity of one item symbol in one godown and batch. It also
 * defines a collection of category rows whose ToString writes each row's text on its own line.
 */
using System;
using BELMEVEL.Reports.Collection;

namespace BELMEVEL.Reports.Collection.StockQuery {
    [Serializable]
    public class GodownBatchRow : IGodownBatchRow
    {
        private string mGodown;
        private string mBatch;
        private string mSymbol;
        /// <summary>
        /// Stored as set, so zero or negative quantities are kept as they are.
        /// </summary>
        private decimal mQuantity;

        public string Symbol
        {
            get { return mSymbol;  }
            set { mSymbol = value;  }
        }
        public string Batch
        {
            get { return mBatch;  }
            set { mBatch = value;  }
        }
        public string Godown
        {
            get { return mGodown;  }
            set { mGodown = value;  }
        }
        public decimal Quantity
        {
            get { return mQuantity;  }
            set { mQuantity = value;  }
        }

        public override string ToString(){
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            return s.ToString();
        }
    }
    [Serializable]
    public class CategoryRowCollection : MyCollection<ICategoryRow>, ICategoryRowCollection
    {
        public override string ToString() {
            System.Text.StringBuilder s = new System.Text.StringBuilder();
            this.ForEach(delegate(ICategoryRow item){
                    s.AppendLine(item.ToString());
            });
            return s.ToString();
        }
    }
}
