/*
 * Holds what the reader extracts from one DXF file: the header version string and lists of blocks,
 * entities and layers in the order they appear. The lists start empty and the reader fills them
 * with Add. The setters replace a whole list.
 */
using System;
using System.Collections.Generic;
using System.Text;

namespace DXFUtility
{
    public class DXFDocument
    {
        private List<DXFBlock> FBlocks;
        private List<DXFEntity> FEntity;
        private List<DXFLayer> FLayers;
        private String FVersion;
        private StringBuilder FSrc;

        public DXFDocument()
        {
            FBlocks = new List<DXFBlock>();
            FEntity = new List<DXFEntity>();
            FLayers = new List<DXFLayer>();
            // Stays empty when the header has no '  1' group.
            FVersion = "";
            FSrc = new StringBuilder("");
        }
        public String version
        {
            get { return FVersion; }
            set { FVersion = value; }
        }
        public List<DXFBlock> Blocks
        {
            get { return FBlocks; }
            set { FBlocks = value; }
        }
        public List<DXFEntity> Entities
        {
            get { return FEntity; }
            set { FEntity = value; }
        }
        public List<DXFLayer> Layers
        {
            get { return FLayers; }
            set { FLayers = value; }
        }
    }
}
