// Stand-in for DevExpress.XtraScheduler.PersistentObjectsEventArgs (DevExpress.XtraScheduler):
// the appointments inserted, changed or deleted.
using System;
using System.Collections;

namespace DevExpress.XtraScheduler
{
    public class PersistentObjectsEventArgs : EventArgs
    {
        public PersistentObjectsEventArgs(IList objects) { Objects = objects; }
        public IList Objects { get; private set; }
    }
}
