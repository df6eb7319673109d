/*
 * Exposes a layer record's name: the line after the first '  2' code in its raw text, parsed again
 * on each read, or empty when there is no such code.
 */
using System;

namespace DXFUtility
{
    public class DXFLayer : BaseDXFObject
    {
        public String layer
        {
            get
            {
                int i = 0;
                String FLAYER;
                String[] ss = src.ToString().Split('\r');
                FLAYER = "";
                foreach (String s in ss)
                {
                    i++;
                    if (s.Equals("  2")) { FLAYER = ss[i]; break; }
                }
                return FLAYER;
            }
        }
    }
}
