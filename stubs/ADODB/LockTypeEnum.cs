// Stand-in for ADODB.LockTypeEnum of the ADODB COM library (no COM here): the same names and values.
namespace ADODB
{
    public enum LockTypeEnum
    {
        adLockUnspecified = -1, adLockReadOnly = 1, adLockPessimistic = 2, adLockOptimistic = 3, adLockBatchOptimistic = 4
    }
}
