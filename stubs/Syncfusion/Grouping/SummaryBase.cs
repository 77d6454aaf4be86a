// Stand-in for Syncfusion.Grouping.SummaryBase (Syncfusion Grouping, not served): base of a
// custom summary; Combine merges two summaries of the same kind.
using System;
using Syncfusion.Collections.BinaryTree;

namespace Syncfusion.Grouping
{
    [Serializable]
    public abstract class SummaryBase : ITreeTableSummary
    {
        public abstract SummaryBase Combine(SummaryBase other);

        ITreeTableSummary ITreeTableSummary.Combine(ITreeTableSummary other)
        {
            return Combine((SummaryBase)other);
        }
    }
}
