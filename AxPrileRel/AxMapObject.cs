/*
 * Hosts an ActiveX control, selected by class ID, on a Windows Forms surface and exposes its
 * CreateMap method. AxHost drives the lifecycle: AttachInterfaces casts the running control to its
 * interface, CreateSink connects an event sink through a connection point, and DetachSink
 * disconnects it. Exceptions in these steps are caught, so ocx stays null if the cast fails.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using System.Security.Permissions;


namespace AxPrileRel
{
    [System.Windows.Forms.AxHost.ClsidAttribute("{0ddf67df-4c88-40ca-a34d-ce56103c6f98}")]
    [DesignTimeVisible(true)]
    public class AxMapObject : System.Windows.Forms.AxHost
    {
        private PrileRel._MapObject ocx;
        private AxMapObjectEventMulticaster eventMulticaster;
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        public AxMapObject() : 
                base("0ddf67df-4c88-40ca-a34d-ce56103c6f98")
        {
        }
        
        public virtual PrileRel.Map CreateMap()
        {
            // ocx is set only by a successful AttachInterfaces, so a call before then raises
            // AxHost's invalid-state exception naming this method.
            if (this.ocx == null)
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateMap", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CreateMap();
        }
        
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxMapObjectEventMulticaster(this);
                // The cookie is kept so DetachSink can later disconnect this sink from the
                // control's event interface.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(PrileRel.__MapObject));
            }
            catch (System.Exception )
            {
            }
        }
        
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception )
            {
            }
        }
        
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = (PrileRel._MapObject)this.GetOcx();
            }
            catch (System.Exception )
            {
            }
        }
        
    }

    /// <summary>
    /// ClassInterfaceType.None exposes the sink to COM only through the event interface it
    /// implements.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxMapObjectEventMulticaster : PrileRel.__MapObject
    {
        /// <summary>
        /// Reference to the hosting wrapper, set once at construction.
        /// </summary>
        private AxMapObject parent;
        
        public AxMapObjectEventMulticaster(AxMapObject parent)
        {
            this.parent = parent;
        }
    }
}
