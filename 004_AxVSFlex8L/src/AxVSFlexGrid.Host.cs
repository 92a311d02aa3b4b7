namespace AxVSFlex8L
{
    using System;
    using System.Reflection;
    using System.Reflection.Emit;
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

        private static readonly Action<Control> controlCreateHandle = MakeControlCreateHandle();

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

        /// <summary>Control.CreateHandle, called without AxHost's override.</summary>
        private static Action<Control> MakeControlCreateHandle()
        {
            MethodInfo method = typeof(Control).GetMethod("CreateHandle", BindingFlags.NonPublic | BindingFlags.Instance);
            DynamicMethod call = new DynamicMethod("ControlCreateHandle", null, new[] { typeof(Control) }, typeof(AxVSFlexGrid), true);
            ILGenerator il = call.GetILGenerator();
            il.Emit(OpCodes.Ldarg_0);
            il.Emit(OpCodes.Call, method);
            il.Emit(OpCodes.Ret);
            return (Action<Control>)call.CreateDelegate(typeof(Action<Control>));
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
