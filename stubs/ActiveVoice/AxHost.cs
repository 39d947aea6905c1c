// Stand-in for System.Windows.Forms.AxHost, the Windows Forms host of an ActiveX control.
// Mono's AxHost cannot create its handle or a connection point cookie off Windows, so the
// AxACTIVEVOICEPROJECTLib library compiles this class in its place when it is not built on Windows
// (CS0436 silenced there).
// There is no COM here: the "ActiveX control" is the class of this assembly whose Guid is the
// clsid, created as a plain object. It holds only the members that AxDirectSS uses.
namespace System.Windows.Forms
{
    using System.Linq;
    using System.Runtime.InteropServices;

    public abstract class AxHost : Control
    {
        private readonly Guid clsid;

        private object instance;

        protected AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
        }

        [AttributeUsage(AttributeTargets.Class)]
        public sealed class ClsidAttribute : Attribute
        {
            // The clsid that counts is the one given to the AxHost constructor.
            public ClsidAttribute(string clsid)
            {
            }
        }

        public enum ActiveXInvokeKind
        {
            MethodInvoke,
            PropertyGet,
            PropertySet
        }

        /// <summary>
        /// Thrown by a member that is used while the control object does not exist.
        /// </summary>
        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base(kind + " of '" + name + "' is not possible: the ActiveX control does not exist yet.")
            {
            }
        }

        /// <summary>
        /// Advises a sink on the source's connection point for the event interface, until
        /// Disconnect.
        /// </summary>
        public class ConnectionPointCookie
        {
            private UCOMIConnectionPoint connectionPoint;

            private int cookie;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                Guid iid = eventInterface.GUID;
                ((UCOMIConnectionPointContainer)source).FindConnectionPoint(ref iid, out this.connectionPoint);
                this.connectionPoint.Advise(sink, out this.cookie);
            }

            public void Disconnect()
            {
                if (this.connectionPoint != null)
                {
                    this.connectionPoint.Unadvise(this.cookie);
                    this.connectionPoint = null;
                }
            }
        }

        protected object GetOcx()
        {
            return this.instance;
        }

        protected virtual void AttachInterfaces()
        {
        }

        protected virtual void CreateSink()
        {
        }

        protected virtual void DetachSink()
        {
        }

        protected override void CreateHandle()
        {
            if (this.instance == null)
            {
                Type type = typeof(AxHost).Assembly.GetTypes().First(t => t.GUID == this.clsid && !t.IsImport);
                this.instance = Activator.CreateInstance(type);
                this.AttachInterfaces();
                this.CreateSink();
            }
            base.CreateHandle();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && this.instance != null)
            {
                this.DetachSink();
                this.instance = null;
            }
            base.Dispose(disposing);
        }
    }
}
