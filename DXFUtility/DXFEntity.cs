/*
 * Holds each parsed object's raw DXF text and reads an entity's type, layer and closed flag from
 * it. The reader appends lines ending in '\r' to src. Each property splits on '\r', finds the
 * first matching group code and returns the line after it. It parses again on every call and
 * returns empty, or false, when the code is absent.
 */
using System;
using System.Text;

namespace DXFUtility
{
    public class BaseDXFObject
    {
        private StringBuilder FSrc;

        public BaseDXFObject()
        {
            FSrc = new StringBuilder("");
        }
        public StringBuilder src
        {
            get { return FSrc; }
            // Replaced whole when an entity's layer is rewritten.
            set { FSrc = value; }
        }
    }

    public class DXFEntity : BaseDXFObject
    {
        public String objectType
        {
            get
            {
                int i = 0;
                String FTYPE;
                String[] ss = src.ToString().Split('\r');
                FTYPE = "";
                foreach (String s in ss) 
                {
                    i++; 
                    if (s.Equals("  0")) { FTYPE = ss[i]; break; }
                }
                return FTYPE; 
            }
        }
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
                    if (s.Equals("  8")) { FLAYER = ss[i]; break; }
                }
                return FLAYER;
            }
        }
        public Boolean closed
        {
            get
            {
                int i = 0;
                Boolean b = false;
                String[] ss = src.ToString().Split('\r');
                foreach (String s in ss) 
                {
                    i = i + 1;
                    // Only an exact '     1' gives true; other values or other padding give false.
                    if (s.Equals(" 70")) { b = ss[i].Equals("     1"); break; }
                }
                return b;
            }
        }
    }
}
