// Stand-in for the two attributes of IKVM.Runtime (IKVM.Attributes) that the decompiled class in
// 006_essolrorixjavasignxmlresolvers carries. They are metadata only: the Java line table of a
// method and the mark that hides a member from Java code.
using System;

namespace IKVM.Attributes
{
    [AttributeUsage(AttributeTargets.Constructor | AttributeTargets.Method)]
    public sealed class LineNumberTableAttribute : Attribute
    {
        private readonly byte[] table;

        public LineNumberTableAttribute(byte[] table)
        {
            this.table = table;
        }
    }

    [AttributeUsage(AttributeTargets.All)]
    public sealed class HideFromJavaAttribute : Attribute
    {
    }
}
