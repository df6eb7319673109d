// Stand-in for the PrileRel map engine (a COM server that can't be had here): a plain in-memory
// engine that hands out a PrileRel.Map whose members lanteLix calls answer, and only those:
// OnProgress is false, IOGateway gives a gateway whose GetObjectNet finds an object by the search
// struct's layer name and object id and fills its type, points and attributes (false when there
// is none), and whose CreateMapCollection gives a collection that takes add. Any other member
// throws NotSupportedException. The objects are put in with Add.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using LannezaDrawP;

namespace MapEngine
{
    public class Engine
    {
        private class MapObject
        {
            public ObjectTypeDefine Type;
            public IOPointStruct[] Points;
            public IOAttrStruct[] Attrs;
        }

        private readonly Dictionary<string, MapObject> objects = new Dictionary<string, MapObject>();

        public PrileRel.Map Map { get; }

        public Engine()
        {
            Map = (PrileRel.Map)new Proxy(typeof(PrileRel.Map), this).GetTransparentProxy();
        }

        public void Add(string layerName, string objectId, ObjectTypeDefine type, IOPointStruct[] points, IOAttrStruct[] attrs)
        {
            objects[layerName + "\n" + objectId] = new MapObject { Type = type, Points = points, Attrs = attrs };
        }

        private object Answer(Type type, string method, object[] args)
        {
            if (type == typeof(PrileRel.Map) && method == "get_OnProgress") return false;
            if (type == typeof(PrileRel.Map) && method == "get_IOGateway")
                return new Proxy(typeof(PrileRel.IOGateway), this).GetTransparentProxy();
            if (type == typeof(PrileRel.IOGateway) && method == "CreateMapCollection") return new ArrayList();
            if (type == typeof(PrileRel.IOGateway) && method == "GetObjectNet")
            {
                SearchEntityStruct se = (SearchEntityStruct)args[0];
                MapObject found;
                if (!objects.TryGetValue(se.LayerName + "\n" + se.ObjectId, out found)) return false;
                args[1] = found.Type;
                args[2] = found.Points.Clone();
                args[3] = found.Attrs.Clone();
                return true;
            }
            throw new NotSupportedException(type.Name + "." + method + " is not in the map engine stand-in");
        }

        private class Proxy : RealProxy
        {
            private readonly Engine engine;
            private readonly Type type;

            public Proxy(Type type, Engine engine) : base(type)
            {
                this.type = type;
                this.engine = engine;
            }

            public override IMessage Invoke(IMessage msg)
            {
                IMethodCallMessage call = (IMethodCallMessage)msg;
                object[] args = call.Args;
                try
                {
                    object result = engine.Answer(type, call.MethodName, args);
                    return new ReturnMessage(result, args, args.Length, call.LogicalCallContext, call);
                }
                catch (Exception ex)
                {
                    return new ReturnMessage(ex, call);
                }
            }
        }
    }
}
