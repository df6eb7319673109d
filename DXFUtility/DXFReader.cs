/*
 * Parses a DXF file into a DXFDocument in one forward pass and can move text entities onto a memo
 * layer. Read walks the lines with one flag per section and opens an object at each '  0' line
 * whose next line names one. It appends the lines that follow to that object's src and adds the
 * object to the document when the next one opens or the section ends. moveTextToMemo edits the
 * parsed entities through chEntityLayer.
 */
using System;
using System.Text;

namespace DXFUtility
{
    public class DXFReader
    {
        /// <summary>
        /// src is a file path, read with the system default encoding.
        /// </summary>
        public DXFDocument Read(String src)
        {
            DXFDocument doc = new DXFDocument();
            String orgTxt = DXFUtility.My.MyProject.Computer.FileSystem.ReadAllText(src, Encoding.Default);

            int i = 0;
            Boolean flgHeader = false, flgBlock = false, flgEntity = false, flgLayer = false;
            DXFBlock blk = null;
            DXFEntity ent = null;
            DXFLayer lay = null;
            // Splitting on '\n' keeps each line's '\r', so the matches against '  0\r' and '  1\r'
            // need CRLF line breaks, and the stored src text keeps '\r' for the properties to
            // split on.
            String[] ss = orgTxt.Split('\n');
            foreach (String s in ss)
            {
                // From here on, ss[i] is the line after s, which holds the value for a group code
                // in s.
                i = i + 1;
                if (s.Trim().Equals("HEADER")) flgHeader = true;
                else
                {
                    if (flgHeader)
                    {
                        if (s.Equals("  1\r")) 
                        {
                            doc.version = ss[i];
                            flgHeader = false;
                        }
                    }
                    // Any TABLE starts layer mode, but records open only at a '  0' line followed
                    // by LAYER; ENDTAB ends the mode.
                    if (s.Trim().Equals("TABLE")) flgLayer = true;
                    else
                    {
                        if (flgLayer)
                        {
                            if (s.Equals("  0\r"))
                            {
                                if (ss[i].Trim().Equals("LAYER"))
                                {
                                    if (lay != null) doc.Layers.Add(lay);
                                    lay = new DXFLayer();
                                }
                                if (ss[i].Trim().Equals("ENDTAB")) 
                                {
                                    if (lay != null) doc.Layers.Add(lay);
                                    flgLayer = false;
                                    lay = null;
                                    continue; 
                                }
                            }
                            // Lines of an open record are consumed here; table lines before its
                            // first record fall through to the checks below.
                            if (lay != null) { lay.src.Append(s); continue; }
                        }
                        if (s.Trim().Equals("BLOCKS")) flgBlock = true;
                        else
                        {
                            if (flgBlock)
                            {
                                if (s.Equals("  0\r"))
                                {
                                    if (ss[i].Trim().Equals("BLOCK"))
                                    {
                                        if (blk != null) doc.Blocks.Add(blk);
                                        blk = new DXFBlock();
                                    }
                                    // ENDBLK lines stay in the current block; only ENDSEC closes
                                    // the last block.
                                    if (ss[i].Trim().Equals("ENDSEC"))
                                    {
                                        if (blk != null) doc.Blocks.Add(blk);
                                        flgBlock = false;
                                        blk = null;
                                        continue;
                                    }
                                }
                                if (blk != null) { blk.src.Append(s); continue; }
                            }
                            if (s.Trim().Equals("ENTITIES")) flgEntity = true;
                            else
                            {
                                if (flgEntity)
                                {
                                    // Each '  0' line closes the previous entity and, unless
                                    // ENDSEC follows, opens a new one whose src starts with that '
                                    // 0' line.
                                    if(s.Equals("  0\r"))
                                    {
                                        if (ent != null) doc.Entities.Add(ent);
                                        if (ss[i].Trim().Equals("ENDSEC"))
                                        {
                                            flgEntity = false;
                                            ent = null;
                                            continue;
                                        }
                                        ent = new DXFEntity();
                                    }
                                    if (ent != null) ent.src.Append(s);
                                }
                            }
                        }
                    }
                }
            }
            return doc;
        }

        /// <summary>
        /// Rewrites the value after the first '  8' code to target, changing and returning the same
        /// entity.
        /// </summary>
        private DXFEntity chEntityLayer(DXFEntity src, String target)
        {
            int i = 0;
            String[] ss = src.src.ToString().Split('\r');
            foreach (String s in ss)
            {
                i++;
                if (s.Equals("  8")) { ss[i] = target; break; }
            }
            src.src = new StringBuilder(String.Join("\r", ss));
            return src;
        }

        public DXFDocument moveTextToMemo(DXFDocument src)
        {
            String sLayerName = "";
            foreach (DXFLayer l in src.Layers)
            {
                // The first match wins; the name is trimmed and upper-cased, so a layer named '
                // memo ' makes 'MEMO' the new value.
                if (l.layer.Trim().ToUpper().Equals("MEMO") || l.layer.Trim().Equals("文字備住")) { sLayerName = l.layer.Trim().ToUpper(); break; }
            }
            foreach (DXFEntity e in src.Entities)
            {
                // With no matching layer nothing changes; the document is edited in place and
                // returned.
                if (!sLayerName.Equals("") && (e.objectType.Trim().Equals("TEXT") || e.objectType.Trim().Equals("MTEXT"))) chEntityLayer(e, sLayerName);
            }
            return src;
        }
    }

}
