namespace AxVSFlex8L
{
    using System;
    using System.Reflection;
    using System.Reflection.Emit;
    using System.Runtime.Remoting;
    using System.Runtime.Remoting.Messaging;
    using System.Runtime.Remoting.Proxies;
    using System.Windows.Forms;

    /// <summary>
    /// Where AxHost can't host the control (no COM: AxHost then refuses a containing control and
    /// a window), the wrapper keeps the containing control itself, makes the control by its
    /// ProgId as CreateObject does, reaches it by member name as IDispatch would, and shows it as
    /// its child window. Where AxHost can host the real control, it does as before.
    /// </summary>
    public partial class AxVSFlexGrid : System.ComponentModel.ISupportInitialize
    {
        private ContainerControl containingControl;

        private static readonly Action<Control> controlCreateHandle =
            (Action<Control>)NonVirtual("CreateHandle", typeof(Action<Control>));

        private static readonly WndProcCall controlWndProc =
            (WndProcCall)NonVirtual("WndProc", typeof(WndProcCall));

        public new ContainerControl ContainingControl
        {
            get
            {
                try { return base.ContainingControl; }
                catch (NotImplementedException) { return this.containingControl; }
            }
            set
            {
                this.containingControl = value;
                try { base.ContainingControl = value; }
                catch (NotImplementedException) { }
            }
        }

        /// <summary>
        /// AxHost's check, with no hosted control (AxHost can't tell here) taken as not valid, so
        /// that Text and the colours fall back to what AxHost holds.
        /// </summary>
        private new bool PropsValid()
        {
            try { return base.PropsValid(); }
            catch (NotImplementedException) { return false; }
        }

        void System.ComponentModel.ISupportInitialize.EndInit()
        {
            base.EndInit();
            if (this.ocx == null)
            {
                object control = Microsoft.VisualBasic.Interaction.CreateObject("VSFlex8L.VSFlexGrid", "");
                ((Control)control).Dock = DockStyle.Fill;
                this.Controls.Add((Control)control);
                this.ocx = (VSFlex8L.IVSFlexGrid)new ByName(control).GetTransparentProxy();
            }
        }

        protected override void CreateHandle()
        {
            try { base.CreateHandle(); }
            catch (NotSupportedException) { controlCreateHandle(this); }
        }

        /// <summary>
        /// With the stand-in, a window moved, resized or destroyed is handled as Control handles it
        /// (AxHost leaves it to the OCX), so that the bounds, and the stand-in docked in them,
        /// follow it, and a closed form that is shown again makes a new window.
        /// </summary>
        protected override void WndProc(ref Message m)
        {
            const int WM_DESTROY = 0x0002;
            const int WM_WINDOWPOSCHANGED = 0x0047;
            if ((m.Msg == WM_WINDOWPOSCHANGED || m.Msg == WM_DESTROY) && this.ocx != null && RemotingServices.IsTransparentProxy(this.ocx))
                controlWndProc(this, ref m);
            else
                base.WndProc(ref m);
        }

        private delegate void WndProcCall(Control control, ref Message m);

        /// <summary>A delegate that calls Control's own method of that name, without AxHost's override.</summary>
        private static Delegate NonVirtual(string name, Type delegateType)
        {
            MethodInfo method = typeof(Control).GetMethod(name, BindingFlags.NonPublic | BindingFlags.Instance);
            ParameterInfo[] parameters = method.GetParameters();
            Type[] types = new Type[parameters.Length + 1];
            types[0] = typeof(Control);
            for (int i = 0; i < parameters.Length; i++) types[i + 1] = parameters[i].ParameterType;
            DynamicMethod call = new DynamicMethod("Control" + name, null, types, typeof(AxVSFlexGrid), true);
            ILGenerator il = call.GetILGenerator();
            for (int i = 0; i < types.Length; i++) il.Emit(OpCodes.Ldarg, i);
            il.Emit(OpCodes.Call, method);
            il.Emit(OpCodes.Ret);
            return call.CreateDelegate(delegateType);
        }

        /// <summary>Forwards each call of IVSFlexGrid to the member of that name of another object.</summary>
        private sealed class ByName : RealProxy
        {
            private readonly object target;

            public ByName(object target) : base(typeof(VSFlex8L.IVSFlexGrid))
            {
                this.target = target;
            }

            public override IMessage Invoke(IMessage msg)
            {
                IMethodCallMessage call = (IMethodCallMessage)msg;
                try
                {
                    object result = this.target.GetType().InvokeMember(call.MethodName,
                        BindingFlags.InvokeMethod | BindingFlags.Public | BindingFlags.Instance, null, this.target, call.Args);
                    return new ReturnMessage(result, null, 0, call.LogicalCallContext, call);
                }
                catch (TargetInvocationException e)
                {
                    return new ReturnMessage(e.InnerException, call);
                }
                catch (Exception e)
                {
                    return new ReturnMessage(e, call);
                }
            }
        }
    }
}
