using System;
using System.Collections;

namespace SVG
{
    public class SvgListEnumerator : IEnumerator
    {
		private int index;
		private object current; 
		private SvgList list;

		public virtual object Current
		{
			get
			{
			    return current;
			}
	    }

	    public SvgListEnumerator(SvgList list)
        {
		    // Starts before the first item; call MoveNext before reading Current.
		    this.index = -1;
       
		    this.current = null;
		    this.list = list;
        }

	    public bool MoveNext()
        {
		    index++;
		    // Past the end, Current becomes null and later calls keep returning false.
		    if (index >= list.Count)
		    {
			    current = null;    
			    return false;
		    }
		    current = list[index];
		    return true;
        }

	    public void Reset()
        {
		    index = -1;
		    current = null;
        }
    }
}
