/*
 * Defines an exception type for resource-data errors that adds no state of its own and hands every
 * constructor argument straight to its base class, XmlException.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.Serialization;
using IKVM.Attributes;

namespace es.solrorix.javasign.xml.resolvers
{
	[Serializable]
	public class ResourceDataException : XmlException
	{
		[LineNumberTable(new byte[]
		{
			159,
			177,
			102
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public ResourceDataException()
			: base()
		{
		}

		[LineNumberTable(new byte[]
		{
			159,
			184,
			103
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public ResourceDataException(string message)
			: base(message)
		{
		}

		/// <summary>
		/// Only the cause is passed on, so any message comes from how the base class handles a
		/// cause.
		/// </summary>
		[LineNumberTable(new byte[]
		{
			159,
			191,
			103
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public ResourceDataException(Exception cause)
			: base(cause)
		{
		}

		[LineNumberTable(new byte[]
		{
			7,
			104
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public ResourceDataException(string message, Exception cause)
			: base(message, cause)
		{
		}

		/// <summary>
		/// This is the deserialization constructor that [Serializable] exceptions use to be rebuilt
		/// from SerializationInfo. HideFromJava keeps it out of the Java-facing API.
		/// </summary>
		[HideFromJava]
		protected ResourceDataException(SerializationInfo d, StreamingContext e)
			: base(d, e)
		{
		}
	}
}
