// Stand-in for DevExpress.XtraScheduler.PersistentObjectsEventHandler (DevExpress.XtraScheduler).
namespace DevExpress.XtraScheduler
{
    /// <summary>
    /// Signature for handlers given the changed appointments.
    /// </summary>
    public delegate void PersistentObjectsEventHandler(object sender, PersistentObjectsEventArgs e);
}
