/*
 * Exposes a block's name, parsed on each read from the raw DXF lines stored in src. ss[i] is the
 * line after the first '  2' code because i is incremented before the check.
 */
using System;

namespace DXFUtility
{
    public class DXFBlock : BaseDXFObject
    {
        public String name
        {
            get
            {
                int i = 0;
                String FNAME;
                String[] ss = src.ToString().Split('\r');
                FNAME = "";
                foreach (String s in ss)
                {
                    i++;
                    if (s.Equals("  2")) { FNAME = ss[i]; break; }
                }
                return FNAME;
            }
        }
    }
}
