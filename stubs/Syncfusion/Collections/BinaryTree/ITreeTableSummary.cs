// Stand-in for Syncfusion.Collections.BinaryTree.ITreeTableSummary (Syncfusion Essential Studio,
// not served): a summary that combines with another of its kind.
namespace Syncfusion.Collections.BinaryTree
{
    public interface ITreeTableSummary
    {
        ITreeTableSummary Combine(ITreeTableSummary other);
    }
}
